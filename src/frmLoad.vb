''' <summary>
''' The start-up (splash) form, shown while frmMaster loads and checks the interface.
''' </summary>
Public Class frmLoad
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(300, 100)
        Me.Controls.Add(New System.Windows.Forms.Label With {.Text = "Loading ...", .Dock = System.Windows.Forms.DockStyle.Fill, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
    End Sub
End Class
