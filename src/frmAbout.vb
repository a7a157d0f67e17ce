Public Class frmAbout
    '--------------------------------------------------------------------------------------------------------------------------
    ' Module Name:      frmAbout.vb
    ' Module Purpose:   Contains the event handling code of the project info dialog, which shows the program's name and
    '                   version.
    '
    ' Date            Change
    ' 15 Dec 2026     Original code
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   frmAbout_Load
    ' Procedure Purpose:    Fills in the program's name and version from the application info.
    '
    ' Date  Change
    ' 15 Dec 2026 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblName.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   btnOK_Click
    ' Procedure Purpose:    Closes the dialog.
    '
    ' Date  Change
    ' 15 Dec 2026 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

End Class
