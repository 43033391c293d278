''' <summary>
''' Sets the main form's captions for the language chosen by an integer index. Index 0 sets only the
''' window title and refills the language combo with English-first entries. Index 1 sets German
''' captions for the parameter, file, channel, all-measurements, protocol and development tabs and
''' refills the same combo. Index 2 and any other value leave every caption as it is. The routine
''' writes straight to the controls of frmMaster, so that form must already exist when this is
''' called.
''' </summary>
Module modLanguage

    Sub setLanguage(ByVal intLang As Integer)

        ' Only 0 and 1 change anything; for example, passing 3 matches no case and the form keeps
        ' its current texts.
        Select Case intLang
            Case 0
                frmMaster.Text = "NORDWIND MESSTECHNIK AG"

                ' The combo is cleared before adding so repeated switches leave exactly two
                ' entries. English is added first and German second in both branches, so each
                ' language keeps the same list position.
                frmMaster.ComboParaLanguage.Items.Clear()
                frmMaster.ComboParaLanguage.Items.Add("Englisch / English")
                frmMaster.ComboParaLanguage.Items.Add("German / Deutsch")

            Case 1
                frmMaster.Text = "NORDWIND MESSTECHNIK AG"

                'Tab 1 - Parameter
                frmMaster.TabPage1.Text = "Einstellung / Parameter"

                frmMaster.GrpPara.Text = ""

                frmMaster.GrpParaSettingGeneral.Text = "Allgemeine Geräteeinstellungen"
                frmMaster.LblParaInterval.Text = "Auswahl Messintervall"
                frmMaster.LblParaIntervalUnit.Text = "Sek."

                frmMaster.GrpParaAdjust.Text = "Sensor-Korrektur"
                frmMaster.LblParaAdjust1.Text = "Sensor Korrektur 1 - Heizung IST:"
                frmMaster.LblParaAdjust2.Text = "Sensor Korrektur 2 - Probe IST:"
                ' Chr(176) is the degree sign, giving a Celsius unit label.
                frmMaster.LblParaAdjust1Unit.Text = Chr(176) & "C"
                frmMaster.LblParaAdjust2Unit.Text = Chr(176) & "C"

                frmMaster.GrpParaSettingMeasure.Text = "Einstellung"
                ' The explanatory text is spread over several lines by joining vbLf & vbCr between
                ' fragments, so the label shows it as a block.
                frmMaster.LblParaStopp1.Text = "Der Messvorgang wird bei sinkenderTemperatur automatisch beendet. hier kann" & vbLf & vbCr _
                                          & "die Differenz- Temperatur von Tmax bis zum Stopp eingegeben werden, z.B. 5" & Chr(176) & "C"
                frmMaster.LblParaStopp1Unit.Text = Chr(176) & "C"
                frmMaster.LblParaStopp2.Text = "oder"
                frmMaster.LblParaStopp3.Text = "in Minuten nach Gel Zeit:"
                frmMaster.LblParaStopp3Unit.Text = "min."
                frmMaster.LblParaLanguage.Text = "Auswahl der Sprache (D/E)"

                frmMaster.ComboParaLanguage.Items.Clear()
                frmMaster.ComboParaLanguage.Items.Add("English / Englisch")
                frmMaster.ComboParaLanguage.Items.Add("Deutsch / German")

                'Tab1 - Datei ablage
                frmMaster.GrpParaFileSetting.Text = "Dateiablage"
                frmMaster.LblParaFileInfo.Text = "Die gemessenen / berechneten Daten werden für jede Messung in" & vbLf & vbCr _
                                          & "der Protokolldatei gespeichert. Diese kann z.B. mit Excel eingesehen" & vbLf & vbCr _
                                          & "und gedruckt werden. Der Dateiname für diese Protokolldatei muss" & vbLf & vbCr _
                                          & "hier angegeben werden."
                frmMaster.LblParaFilePath.Text = "Messdaten-Ordner:"
                frmMaster.LblParaFileNr.Text = "Fortlaufende Test-Nr.:"

                'Tab 3 - Kanal 1
                frmMaster.TabPage3.Text = "Kanal 1"
                frmMaster.GrpCh1.Text = "Kanal 1"

                'Tab 4 - Kanal 2
                frmMaster.TabPage4.Text = "Kanal 2"

                'Tab 5 - Alle Messungen
                frmMaster.TabPage5.Text = "Alle Messungen"
                frmMaster.GroupBox5.Text = "Alle Messungen"

                'Tab 7 - Protokoll Daten
                frmMaster.TabPage7.Text = "Protokoll-Daten"
                frmMaster.GrpProtokoll.Text = "Messprotokoll"

                'Tab 8 - Entwicklungstests
                frmMaster.TabPage8.Text = "Entwicklungstests"
                frmMaster.GroupBox8.Text = "Entwicklungstests"

            ' Index 2 has an empty branch and sets no captions.
            Case 2

        End Select

    End Sub


End Module
