''' <summary>
''' Sets the cookbook_symbol resource as its icon and FCB.program_version as the version label on
''' load; the close button closes it.
''' </summary>
Public Class About_Form

    Private Sub About_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cookbook_symbol
        version_lbl.Text = FCB.program_version
    End Sub

    Private Sub close_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles close_btn.Click
        Me.Close()
    End Sub
End Class
