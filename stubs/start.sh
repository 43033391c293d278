#!/usr/bin/env bash
# Starts the program under Mono with the stand-ins: Xvfb where there is no display, the device
# stand-in behind a pty pair (socat) whose other end is linked as $PORT, the ioctl shim
# (LD_PRELOAD) that lets Mono open a pty, and the launcher that raises DataReceived. The port is
# saved as the ini's General/Interface first, so the program's search starts and ends there and
# never opens the machine's own serial lines. DEVICE_SPEED runs the device's clock faster.
set -eu
cd "$(dirname "$0")/.."
root=$PWD
PORT=${PORT:-/dev/ttyUSB0}
out=$root/stubs/Launcher/bin/Debug/net48
dotnet build stubs/Launcher -v q -nologo
dotnet build stubs/Device -v q -nologo
mkdir -p stubs/bin
gcc -shared -fPIC -O2 -o stubs/bin/ptyioctl.so stubs/ptyioctl.c -ldl
if [ -e "$PORT" ] && [ ! -L "$PORT" ]; then echo "$PORT is a real device here; set PORT to a free name" >&2; exit 1; fi

pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT INT TERM
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :77 -screen 0 1024x768x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:77
  sleep 1
fi
socat pty,raw,echo=0,link="$PORT" EXEC:"mono $root/stubs/Device/bin/Debug/net48/DeviceStandIn.exe --speed ${DEVICE_SPEED:-1}" & pids+=($!)
for _ in $(seq 50); do [ -e "$PORT" ] && break; sleep 0.1; done

# ini_set SECTION KEY VALUE: sets one key of the program's ini, keeping the rest.
ini_set() {
  awk -v s="[$1]" -v k="$2" -v v="$3" '
    $0 == s { ins = 1; print; next }
    ins && /^\[/ { if (!done) print k "=" v; done = 1; ins = 0 }
    ins && index($0, k "=") == 1 { print k "=" v; done = 1; next }
    { print }
    END { if (!done) { if (!ins) print s; print k "=" v } }' "$out/ValdeNia.ini" > "$out/ValdeNia.ini.new"
  mv "$out/ValdeNia.ini.new" "$out/ValdeNia.ini"
}
ini_set General Interface "$PORT"
if [ -z "$(grep '^MeasurementDataDir=' "$out/ValdeNia.ini" | cut -d= -f2-)" ]; then
  mkdir -p "$root/data"
  ini_set Tab-Settings MeasurementDataDir "$root/data"
fi

cd "$out"
MONO_IOMAP=all LD_PRELOAD=$root/stubs/bin/ptyioctl.so mono Launcher.exe & pids+=($!)
wait "${pids[-1]}"
