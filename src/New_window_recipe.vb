''' <summary>
''' Copies FCB's right-to-left layout on load, and keeps nw_resipe_html_wb 40 pixels narrower than
''' the form on every resize.
''' </summary>
Public Class New_window_recipe

    Private Sub New_window_recipe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.RightToLeft = FCB.RightToLeft
        Me.RightToLeftLayout = FCB.RightToLeftLayout
    End Sub

    Private Sub New_window_recipe_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' An 800-pixel form gives a 760-pixel control; height stays unchanged.
        Me.nw_resipe_html_wb.Width = Me.Width - 40

    End Sub
End Class
