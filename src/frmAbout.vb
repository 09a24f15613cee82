Namespace AdditionalForms
    ''' <summary>
    ''' Shows the program's title and version. frmMain disables itself while this window is open.
    ''' </summary>
    Public Class frmAbout

        Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            lblTitle.Text = FormTitle
        End Sub

        Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
            Me.Close()
        End Sub

        ' Gives the main window back, as frmSettings does.
        Private Sub frmAbout_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate, MyBase.FormClosed
            frmMain.Enabled = True
            frmMain.Activate()
        End Sub

    End Class
End Namespace
