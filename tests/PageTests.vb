''' <summary>
''' Opens a recipe's page and checks the HTML that the program writes to temp recipe\temp.html, the
''' page's buttons, the language switch and the settings that come back from config.dll. OpenSoup
''' writes one full recipe, clicks it and double-clicks the list, which builds the page and shows
''' Panel1 in the list's place. Page reads the file again on each call, so a check made after an
''' action sees the rewritten page.
''' </summary>
Public Class PageTests
    Inherits ProgramTest

    Private Function Page() As String
        Return IO.File.ReadAllText(IO.Path.Combine(folder, "temp recipe", "temp.html"))
    End Function

    Private Function OpenSoup() As FCB
        AddRecipe("Soup", "name='''Soup'''", "favorite='''False'''", "meal='''False'''", "prepared_count='''3'''", "last_done_date='''1/2/2026'''",
                  "categories='''Soups , Vegan'''", "level='''Easy'''", "servings='''4'''", "prep_hour='''0'''", "prep_min='''20'''", "cook_hour='''1'''", "cook_min='''50'''",
                  "ingredients='''water" & vbLf & "salt'''", "directions='''boil'''", "equipment='''pot'''", "nutrition='''light'''", "notes='''hot'''")
        Dim window = Start()
        Click(window, "Soup")
        ' The click comes first so the list has a focused, selected item when the double-click
        ' arrives.
        Fire(window.Recipes_list, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Return window
    End Function

    <Fact>
    Public Sub A_double_click_shows_the_recipe_page_and_Back_the_list()
        Dim window = OpenSoup()
        ' Times carry minutes into hours as in the editor, so 0:20 + 1:50 gives 2:10; the
        ' ingredient line break is kept, with a <br> before the next line.
        For Each part In {"<h1>Soup</h1>", "Categories: Soups , Vegan", "Level: Easy", "Servings: 4", "Preparation: 0:20  Cook: 1:50  Total: 2:10",
                          "Prepared: 3", "Last made: 1/2/2026", "Ingredients:", "water" & vbLf & "<br>salt", "boil", "pot", "light", "hot", "src='cover'", "bgcolor='White'"}
            Assert.Contains(part, Page())
        Next
        ' A cover file is written beside the page even though the recipe folder holds no picture.
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "temp recipe", "cover")))
        Assert.True(window.Panel1.Visible)
        Assert.False(window.Recipes_list.Visible)
        window.back_tool_btn.PerformClick()
        Assert.True(window.Recipes_list.Visible)
        Assert.False(window.Panel1.Visible)
    End Sub

    <Fact>
    Public Sub Open_in_new_window_and_the_page_picture_show_the_recipe()
        Dim window = OpenSoup()
        window.new_window_tool_btn.PerformClick()
        Dim shown = Application.OpenForms.OfType(Of New_window_recipe)().Single()
        ' The new window sizes its browser to culc_browser_height of the page text.
        Assert.Equal(culc_browser_height(Page()), shown.nw_resipe_html_wb.Height)
        Assert.Contains("<h1>Soup</h1>", Page())
        shown.Close()
        ' An image twice the screen's width wide and half as high has a 4 : 1 ratio, and the
        ' preview must keep that ratio to one decimal place.
        window.page_picture_box.Image = New Bitmap(Screen.PrimaryScreen.Bounds.Width * 2, Screen.PrimaryScreen.Bounds.Width \ 2)
        Fire(window.page_picture_box, "OnClick", EventArgs.Empty)
        Assert.True(Forms.img_preview.Visible)
        Assert.Same(window.page_picture_box.Image, Forms.img_preview.BackgroundImage)
        Assert.Equal(4.0, Forms.img_preview.ClientSize.Width / Forms.img_preview.ClientSize.Height, 1)
    End Sub

    <Fact>
    Public Sub Done_counts_the_recipe_once_a_run_and_writes_the_count_and_date()
        Dim window = OpenSoup()
        ' Day, month and year, without leading zeros, as the file and the page hold them.
        Dim today = Now.Day & "/" & Now.Month & "/" & Now.Year
        window.done_tool_btn.PerformClick()
        Assert.Contains("prepared_count='''4'''", RecipeText("Soup"))
        Assert.Contains("last_done_date='''" & today & "'''", RecipeText("Soup"))
        Assert.Contains("Prepared: 4", Page())
        Assert.Contains("Last made: " & today, Page())
        ' A second Done in the same run changes nothing: the count stays 4 in the file and on the
        ' label.
        window.done_tool_btn.PerformClick()
        Assert.Contains("prepared_count='''4'''", RecipeText("Soup"))
        Assert.Equal("4", window.page_prepared_num_lbl.Text)
    End Sub

    <Fact>
    Public Sub Hebrew_changes_every_text_and_lays_the_window_and_editor_right_to_left()
        Dim window = Start()
        Assert.True(window.lang2_btn.Available)
        window.lang2_btn.PerformClick()
        Assert.Equal("ספר מתכונים ידידותי V1.5.2", window.Text)
        Assert.Equal({"קובץ", "תצוגה", "כלים", "עזרה", "קטגוריות", "הוסף..."},
                     {window.File_btn.Text, window.View_btn.Text, window.Tools_btn.Text, window.Help_btn.Text, window.Categories_lbl.Text, window.Add_category_box.Text})
        Assert.Equal({"הכל", "מועדפים", "ארוחה"}, window.fixed_category_list.Items.Cast(Of String)())
        Assert.Equal(RightToLeft.Yes, window.RightToLeft)
        ' In right-to-left layout the vertical divider's X1 is set 145 pixels in from the window's
        ' width.
        Assert.Equal(window.Width - 145, window.line_vertical.X1)
        window.new_recipe_tool_btn.PerformClick()
        Assert.Equal({"עורך מתכונים", "שם:", "שמור", "ביטול"}, {Forms.new_recipe_form.Text, Forms.new_recipe_form.name_lbl.Text, Forms.new_recipe_form.save_btn.Text, Forms.new_recipe_form.cancel_btn.Text})
        Assert.Equal(RightToLeft.Yes, Forms.new_recipe_form.RightToLeft)
        Answering("Yes", AddressOf Forms.new_recipe_form.cancel_btn.PerformClick)
        window.lang1_btn.PerformClick()
        Assert.Equal({"File", "Categories", "All"}, {window.File_btn.Text, window.Categories_lbl.Text, CStr(window.fixed_category_list.Items(0))})
        Assert.Equal(RightToLeft.No, window.RightToLeft)
    End Sub

    <Fact>
    Public Sub Language_theme_view_library_and_size_come_back_after_Exit()
        Dim library = IO.Path.Combine(folder, "Other")
        IO.Directory.CreateDirectory(IO.Path.Combine(library, "Pie"))
        ' An empty theme_colors and a show_languages line give a known starting config.
        Dim window = Start("theme_colors=''''''" & vbCrLf & "show_languages='''lang1,lang2'''")
        window.lang2_btn.PerformClick()
        window.Color_Warm_btn.PerformClick()
        window.List_btn.PerformClick()
        ' Dropping a folder on the window makes it the library.
        Drop(window, New DataObject(DataFormats.FileDrop, {library}))
        window.Size = New Size(900, 600)
        window.Exit_btn.PerformClick()
        Assert.Contains("show_languages='''lang1,lang2'''", IO.File.ReadAllText("config.dll"))

        ' Clearing the default instance makes the next access to Forms.FCB build a new window,
        ' which reads config.dll as it loads.
        Forms.FCB = Nothing
        Forms.FCB.Show()
        Application.DoEvents()
        Dim again = Forms.FCB
        Assert.Equal("lang2", again.global_language)
        Assert.True(again.lang2_btn.Checked)
        Assert.Equal("קובץ", again.File_btn.Text)
        Assert.Equal(Color.Cornsilk, again.BackColor)
        Assert.Equal(View.List, again.Recipes_list.View)
        Assert.Equal({"Pie"}, Names(again))
        Assert.Equal(New Size(900, 600), again.Size)
    End Sub
End Class
