' Stand-in for the separate data logger program that Operations > Datalogger starts (not to be
' had here): a plain window saying that it started.
Imports System.Windows.Forms

Module DataLogger
    Sub Main()
        Dim frm As New Form With {.Text = "Data Logger", .Width = 360, .Height = 120}
        frm.Controls.Add(New Label With {.Text = "Data logger started.", .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter})
        Application.Run(frm)
    End Sub
End Module
