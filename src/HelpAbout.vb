' Shows an about box that fills in the running application's version and fixed product notes when
' the form loads, and closes when its button is clicked.
Imports System.Windows.Forms

Public Class HelpAbout

    Private Sub HelpAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString & "." & My.Application.Info.Version.Revision.ToString
        txtNotes.Text = "Control Activation is a utility that will help you manage your license(s)" & vbCrLf & vbCrLf & _
                        "You can license and de-license your PC using either automated internet-based processes or manually." & vbCrLf & vbCrLf & "For more information please contact your vendor." & vbCrLf & vbCrLf & "Copyright 2009 Sample Software Ltd/Inc."
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub txtNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotes.TextChanged

    End Sub
End Class
