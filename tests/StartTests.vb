''' <summary>
''' Tests that start the main window from config text and check its list view, dark theme colors,
''' sorted categories and recipe count. They also cover the About box showing the version and
''' closing, and renaming a category through the rename box, including that the renamed list is
''' written back to the config file on close.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub Window_starts_with_the_settings_of_its_config_file()
        AddRecipe("Soup", "name='''Soup'''")
        AddRecipe("Cake", "name='''Cake'''")
        ' Config entries are separated by CRLF and values sit in triple quotes; categories are
        ' joined with ",|,".
        Dim window = Start("view_list='''List'''" & vbCrLf & "theme_colors='''Dark'''" & vbCrLf & "catrgories_list='''Soup,|,Cake'''")
        Assert.Equal(View.List, window.Recipes_list.View)
        Assert.Equal(Color.DimGray, window.BackColor)
        Assert.Equal(Color.Gray, window.line_vertical.BorderColor)
        ' The config lists Soup before Cake, so this expects the window to sort them.
        Assert.Equal({"Cake", "Soup"}, window.Category_list.Items.Cast(Of String)())
        ' Two recipes were added, so the label reads " 2 Recipes found.", with a leading space.
        Assert.Equal(" 2 Recipes found.", window.Recipes_count_lbl.Text)
    End Sub

    <Fact>
    Public Sub About_shows_the_version()
        Start().About_btn.PerformClick()
        Assert.True(Forms.About_Form.Visible)
        Assert.Equal(FCB.program_version, Forms.About_Form.version_lbl.Text)
        Forms.About_Form.close_btn.PerformClick()
        Assert.DoesNotContain(Forms.About_Form, Application.OpenForms.Cast(Of Form)())
    End Sub

    <Fact>
    Public Sub Rename_changes_the_category_and_the_list_is_saved_on_close()
        Dim window = Start("catrgories_list='''Soup,|,Cake'''")
        window.Category_list.SelectedItem = "Soup"
        window.rename_categorie_item_menu_btn.PerformClick()
        Dim box = Forms.Rename_box
        Assert.Equal("Soup", box.name_tbox.Text)
        box.name_tbox.Text = "Soups"
        ' Pressing Enter in the name box commits the rename and hides the box.
        Fire(box.name_tbox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.False(box.Visible)
        Assert.Equal({"Cake", "Soups"}, window.Category_list.Items.Cast(Of String)())
        window.Close()
        ' The saved list keeps the sorted order and the ",|," separator.
        Assert.Contains("catrgories_list='''Cake,|,Soups'''", IO.File.ReadAllText("config.dll"))
    End Sub

    <Fact>
    Public Sub Rename_with_an_empty_name_or_Escape_changes_nothing()
        Dim window = Start("catrgories_list='''Soup,|,Cake'''")
        window.Category_list.SelectedItem = "Soup"
        window.rename_categorie_item_menu_btn.PerformClick()
        Forms.Rename_box.name_tbox.Text = ""
        Fire(Forms.Rename_box.name_tbox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        window.rename_categorie_item_menu_btn.PerformClick()
        Forms.Rename_box.name_tbox.Text = "Stew"
        ' Escape discards the typed name, and the earlier empty name committed with Enter also
        ' changed nothing.
        Fire(Forms.Rename_box.name_tbox, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.False(Forms.Rename_box.Visible)
        Assert.Equal({"Cake", "Soup"}, window.Category_list.Items.Cast(Of String)())
    End Sub
End Class
