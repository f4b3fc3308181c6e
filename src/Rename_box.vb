Public Class Rename_box

    Private Sub Rename_box_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller has placed the box on the cursor, and the category to rename is the one
        ' selected in the main window.
        name_tbox.Text = FCB.Category_list.SelectedItem
        name_tbox.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter puts the new name in the selected category's place and closes the box; an empty name
    ''' changes nothing. Escape closes it unchanged.
    ''' </summary>
    Private Sub name_tbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles name_tbox.KeyDown
        If e.KeyCode = Keys.Enter Then
            If name_tbox.Text <> "" And FCB.Category_list.SelectedIndex <> -1 Then
                FCB.Category_list.Items(FCB.Category_list.SelectedIndex) = name_tbox.Text
            End If
            e.SuppressKeyPress = True
            Me.Close()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
