''' <summary>
''' Drives the recipe editor as a user would and checks what saving or cancelling leaves on disk, in
''' the editor and in the main window. Each test opens the editor from a fresh main window and
''' reaches it as Forms.new_recipe_form. Saved files are read back field by field with get_info or
''' searched for key='''value''' lines. Dialogs are answered through Answering, which returns the
''' first message shown.
''' </summary>
Public Class EditorTests
    Inherits ProgramTest

    ''' <summary>
    ''' Accepts pixel (50, 50) of the list's image when the summed red, green and blue distance to
    ''' the colour is under 60, so resizing or JPEG loss still passes; a read-back red of (250, 5,
    ''' 3) gives 5 + 5 + 3 = 13.
    ''' </summary>
    Private Shared Function Shows(ByVal window As FCB, ByVal recipe As String, ByVal color As Color) As Boolean
        Dim pixel = CType(window.ImageList.Images(recipe), Bitmap).GetPixel(50, 50)
        Return Math.Abs(pixel.R - CInt(color.R)) + Math.Abs(pixel.G - CInt(color.G)) + Math.Abs(pixel.B - CInt(color.B)) < 60
    End Function

    <Fact>
    Public Sub A_new_recipe_is_written_as_get_info_reads_it_and_listed_with_its_picture()
        Dim window = Start()
        window.new_recipe_tool_btn.PerformClick()
        Dim form = Forms.new_recipe_form
        form.name_tbox.Text = "Pie"
        ' Clicking PictureBox1 opens the categories panel; OK there hides it and writes the
        ' checked items into categories_tbox, joined by " , " and not in the order they were
        ' checked.
        Fire(form.PictureBox1, "OnClick", EventArgs.Empty)
        Assert.True(form.categories_panel.Visible)
        form.categories_clbox.SetItemChecked(form.categories_clbox.Items.IndexOf("Desserts"), True)
        form.categories_clbox.SetItemChecked(form.categories_clbox.Items.IndexOf("Breakfast"), True)
        form.ok_categories_btn.PerformClick()
        Assert.False(form.categories_panel.Visible)
        Assert.Equal("Breakfast , Desserts", form.categories_tbox.Text)
        ' The other category is appended after the checked ones on save, giving Breakfast ,
        ' Desserts , Baking in the file, and it is added to the main window's category list.
        form.other_category_tbox.Text = "Baking"
        form.level_cbox.SelectedIndex = 2
        form.servings_nbox.Value = 6
        form.prep_hour_nbox.Value = 1
        form.prep_min_nbox.Value = 40
        form.cook_hour_nbox.Value = 2
        form.cook_min_nbox.Value = 35
        ' The total is preparation plus cooking, with minutes carried into hours: 1:40 + 2:35 =
        ' 3:75, shown as 4:15.
        Assert.Equal("4:15", form.time_hour_lbl.Text & ":" & form.time_min_lbl.Text)
        ' A dropped file path sets the picture; whatever its type, it is stored as cover.jpg in
        ' the recipe's folder and becomes the recipe's picture in the list.
        Drop(form.picture_box, New DataObject(DataFormats.FileDrop, {SavePicture(Color.Red, "red.png")}))
        form.ingredients_rtbox.Text = "flour" & vbLf & "apples"
        form.directions_rtbox.Text = "bake"
        form.equipment_rtbox.Text = "oven"
        form.nutrition_rtbox.Text = "sweet"
        form.notes_rtbox.Text = "serve warm"
        form.save_btn.PerformClick()

        Assert.True(form.IsDisposed)
        Dim text = RecipeText("Pie")
        ' Keys and values alternate, so the loop checks each field; a new recipe is saved as not a
        ' favourite, not in the meal, prepared 0 times and with a dash for the last date.
        Dim expected = {"name=", "Pie", "categories=", "Breakfast , Desserts , Baking", "level=", "Medium", "servings=", "6", "prep_hour=", "1", "prep_min=", "40",
                        "cook_hour=", "2", "cook_min=", "35", "ingredients=", "flour" & vbLf & "apples", "directions=", "bake", "equipment=", "oven",
                        "nutrition=", "sweet", "notes=", "serve warm", "favorite=", "False", "meal=", "False", "prepared_count=", "0", "last_done_date=", "-"}
        For i = 0 To expected.Length - 1 Step 2
            Assert.Equal(expected(i + 1), get_info(Nothing, text, expected(i)))
        Next
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "Recipes", "Pie", "cover.jpg")))
        Assert.Equal({"Pie"}, Names(window))
        Assert.True(Shows(window, "Pie", Color.Red))
        Assert.Contains("Baking", window.Category_list.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub A_dropped_web_address_gives_the_picture()
        Dim picture = IO.File.ReadAllBytes(SavePicture(Color.Blue, "blue.png"))
        Dim server As New Net.HttpListener()
        Dim address = "http://127.0.0.1:" & New Random().Next(20000, 40000) & "/"
        server.Prefixes.Add(address)
        server.Start()
        ' BeginGetContext answers only the first request, whatever its path, with the picture's
        ' bytes; the blue.png in the address is never looked at.
        server.BeginGetContext(Sub(result)
                                   Dim response = server.EndGetContext(result).Response
                                   response.OutputStream.Write(picture, 0, picture.Length)
                                   response.Close()
                               End Sub, Nothing)
        Dim window = Start()
        window.new_recipe_tool_btn.PerformClick()
        Dim form = Forms.new_recipe_form
        Drop(form.picture_box, New DataObject("System.String", address & "blue.png"))
        ' The listener stops right after the drop, so the picture must have been downloaded while
        ' the drop was handled.
        server.Stop()
        Assert.Equal(Color.Blue.ToArgb(), CType(form.picture_box.Image, Bitmap).GetPixel(5, 5).ToArgb())
    End Sub

    <Fact>
    Public Sub Save_without_a_name_or_with_a_name_in_the_library_keeps_the_form()
        AddRecipe("Soup", "name='''Soup'''")
        Dim window = Start()
        window.new_recipe_tool_btn.PerformClick()
        Dim form = Forms.new_recipe_form
        Assert.Equal("You must add a name..", Answering("OK", AddressOf form.save_btn.PerformClick))
        Assert.True(form.Visible)
        form.name_tbox.Text = "Soup"
        Assert.Equal("Racipe with this name already exist. please rename and save.", Answering("OK", AddressOf form.save_btn.PerformClick))
        Assert.True(form.Visible)
        ' The file still holds only its one line and the line break that WriteAllLines ended it
        ' with, so nothing was overwritten.
        Assert.Equal("name='''Soup'''" & Environment.NewLine, RecipeText("Soup"))
    End Sub

    <Fact>
    Public Sub Edit_fills_the_fields_and_a_new_name_moves_the_recipe_with_its_picture_and_values()
        ' The file holds fields the editor does not show, such as favorite, meal, prepared_count
        ' and last_done_date, and a save must keep them.
        AddRecipe("Soup", "name='''Soup'''", "favorite='''True'''", "meal='''True'''", "collection='''False'''", "prepared_count='''3'''", "last_done_date='''1/2/2026'''",
                  "categories='''Soups'''", "level='''Easy'''", "servings='''4'''", "prep_hour='''0'''", "prep_min='''20'''", "cook_hour='''1'''", "cook_min='''0'''",
                  "ingredients='''water'''", "directions='''boil'''", "equipment='''pot'''", "nutrition='''light'''", "notes='''hot'''")
        SavePicture(Color.Blue, IO.Path.Combine("Recipes", "Soup", "cover.jpg"))
        Dim window = Start()
        ' Edit is pressed before any recipe is clicked, so Stew is saved as a separate recipe;
        ' Soup's folder and cover stay in place, as the later list of Broth and Stew shows.
        window.edit_tool_btn.PerformClick()
        Forms.new_recipe_form.name_tbox.Text = "Stew"
        Forms.new_recipe_form.save_btn.PerformClick()
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "Recipes", "Soup", "cover.jpg")))
        Click(window, "Soup")
        window.edit_tool_btn.PerformClick()
        Dim form = Forms.new_recipe_form
        Assert.Equal({"Soup", "Soups", "Easy", "4", "20", "1", "water", "boil", "pot", "light", "hot"},
                     {form.name_tbox.Text, form.categories_tbox.Text, form.level_cbox.Text, CStr(form.servings_nbox.Value), CStr(form.prep_min_nbox.Value), CStr(form.cook_hour_nbox.Value),
                      form.ingredients_rtbox.Text, form.directions_rtbox.Text, form.equipment_rtbox.Text, form.nutrition_rtbox.Text, form.notes_rtbox.Text})
        ' Renaming moves the recipe: afterwards the Soup folder is gone, and the file, the picture
        ' and the values the editor does not show are found under Broth.
        form.name_tbox.Text = "Broth"
        form.notes_rtbox.Text = "very hot"
        form.save_btn.PerformClick()

        Assert.False(IO.Directory.Exists(IO.Path.Combine(folder, "Recipes", "Soup")))
        Dim text = RecipeText("Broth")
        For Each kept In {"favorite='''True'''", "meal='''True'''", "prepared_count='''3'''", "last_done_date='''1/2/2026'''", "notes='''very hot'''"}
            Assert.Contains(kept, text)
        Next
        Assert.Equal({"Broth", "Stew"}, Names(window))
        Assert.True(Shows(window, "Broth", Color.Blue))
        Assert.Contains("very hot", IO.File.ReadAllText(IO.Path.Combine(folder, "temp recipe", "temp.html")))

        Click(window, "Broth")
        ' The context menu's edit item opens the same editor; saving under an unchanged name
        ' updates the file and keeps the cover.
        window.edit_recipe_menu_btn.PerformClick()
        Forms.new_recipe_form.servings_nbox.Value = 8
        Forms.new_recipe_form.save_btn.PerformClick()
        Assert.Contains("servings='''8'''", RecipeText("Broth"))
        Assert.True(Shows(window, "Broth", Color.Blue))
    End Sub

    <Fact>
    Public Sub Cancel_or_closing_asks_before_leaving_and_No_keeps_the_form()
        Dim window = Start()
        window.new_recipe_tool_btn.PerformClick()
        Dim form = Forms.new_recipe_form
        form.name_tbox.Text = "Pie"
        Assert.Equal(form.cancel_massage, Answering("No", AddressOf form.cancel_btn.PerformClick))
        Assert.True(form.Visible)
        ' Closing the window asks the same question as Cancel, and No cancels the close.
        Answering("No", AddressOf form.Close)
        Assert.True(form.Visible)
        Answering("Yes", AddressOf form.cancel_btn.PerformClick)
        Assert.True(form.IsDisposed)
        Assert.False(IO.Directory.Exists(IO.Path.Combine(folder, "Recipes", "Pie")))
    End Sub
End Class
