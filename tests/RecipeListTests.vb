''' <summary>
''' Checks the main window's recipe list: loading a library, filtering by fixed and user categories,
''' searching, views and themes, per-recipe flags, collections and deletion. AddThree writes recipes
''' whose lines set each filter apart: Soup is the only favourite and the only Vegan, Cake the only
''' meal, and only Tea holds both water and sugar. Names come back sorted, Cake before Soup though
''' Soup was written first, and the count label starts with a space.
''' </summary>
Public Class RecipeListTests
    Inherits ProgramTest

    Private Sub AddThree()
        AddRecipe("Soup", "name='''Soup'''", "favorite='''True'''", "meal='''False'''", "categories='''Vegan , Dinner'''", "ingredients='''water salt'''")
        AddRecipe("Cake", "name='''Cake'''", "favorite='''False'''", "meal='''True'''", "categories='''Dessert'''", "ingredients='''flour sugar eggs'''")
        AddRecipe("Tea", "name='''Tea'''", "favorite='''False'''", "meal='''False'''", "categories='''Drinks'''", "ingredients='''water sugar'''")
    End Sub

    <Fact>
    Public Sub The_library_is_listed_with_its_pictures_and_counted()
        AddThree()
        ' Only Soup gets a cover; Cake's list picture must be something other than red.
        SavePicture(Color.Red, IO.Path.Combine("Recipes", "Soup", "cover.png"))
        Dim window = Start()
        Assert.Equal({"Cake", "Soup", "Tea"}, Names(window))
        Assert.Equal(Color.Red.ToArgb(), CType(window.ImageList.Images("Soup"), Bitmap).GetPixel(50, 50).ToArgb())
        Assert.NotEqual(Color.Red.ToArgb(), CType(window.ImageList.Images("Cake"), Bitmap).GetPixel(50, 50).ToArgb())
        Assert.Equal(" 3 Recipes found.", window.Recipes_count_lbl.Text)
        Assert.Equal("Dir: Recipes", window.dir_lbl.Text)
    End Sub

    <Fact>
    Public Sub Change_Directory_and_a_dropped_folder_load_another_library()
        Dim other = IO.Path.Combine(folder, "Other")
        IO.Directory.CreateDirectory(IO.Path.Combine(other, "Pie"))
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Third", "Jam"))
        Dim window = Start()
        ' The folder dialog starts on this path and Answering presses its OK, so the library
        ' changes to Other.
        window.FolderBrowser.SelectedPath = other
        Answering("OK", Sub() window.Change_Directory_btn.PerformClick())
        Assert.Equal({"Pie"}, Names(window))
        ' A folder dropped on the window becomes the library; each subfolder is listed as a recipe
        ' even without a text file, as Pie and Jam show.
        Drop(window, New DataObject(DataFormats.FileDrop, {IO.Path.Combine(folder, "Third")}))
        Assert.Equal({"Jam"}, Names(window))
        Assert.Equal(" 1 Recipes found.", window.Recipes_count_lbl.Text)
    End Sub

    <Fact>
    Public Sub The_fixed_categories_and_a_user_category_filter_the_list()
        AddThree()
        Dim window = Start("catrgories_list='''Dessert,|,Vegan'''")
        ' Fixed entry 1 keeps favourites (Soup) and entry 2 keeps meals (Cake).
        window.fixed_category_list.SelectedIndex = 1
        Assert.Equal({"Soup"}, Names(window))
        window.fixed_category_list.SelectedIndex = 2
        Assert.Equal({"Cake"}, Names(window))
        ' Picking a user category keeps the recipes whose categories line names it and clears the
        ' fixed selection to -1.
        window.Category_list.SelectedItem = "Vegan"
        Assert.Equal({"Soup"}, Names(window))
        Assert.Equal(-1, window.fixed_category_list.SelectedIndex)
        Assert.Equal(" 1 Recipes found.", window.Recipes_count_lbl.Text)
        window.fixed_category_list.SelectedIndex = 0
        Assert.Equal({"Cake", "Soup", "Tea"}, Names(window))
    End Sub

    <Fact>
    Public Sub A_category_is_added_from_the_Add_box_and_deleted_from_its_menu()
        Dim window = Start("catrgories_list='''Soup'''")
        ' The first click, made before the box is focused and typed in, adds nothing, as the final
        ' list shows.
        Fire(window.insert_pic_btn, "OnClick", EventArgs.Empty)
        Fire(window.Add_category_box, "OnGotFocus", EventArgs.Empty)
        window.Add_category_box.Text = "Cake"
        ' Enter adds the typed name as the add button does; the list keeps its items sorted, and
        ' the box is emptied afterwards.
        PressKey(window.Add_category_box, Chr(13))
        window.Add_category_box.Text = "Pie"
        Fire(window.insert_pic_btn, "OnClick", EventArgs.Empty)
        Assert.Equal({"Cake", "Pie", "Soup"}, window.Category_list.Items.Cast(Of String)())
        Assert.Equal("", window.Add_category_box.Text)
        window.Category_list.SelectedItem = "Pie"
        window.delete_categoie_item_menu_btn.PerformClick()
        Assert.Equal({"Cake", "Soup"}, window.Category_list.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub A_click_selects_the_recipe_with_its_flags_from_its_file()
        AddThree()
        Dim window = Start()
        Click(window, "Soup")
        Assert.Equal("--> Soup", window.selected_recipe_lbl.Text)
        ' Soup is a favourite and not in the meal, so the menu offers to remove it from favourites
        ' and add it to the meal; for Cake below, the tool-button tips are the reverse.
        Assert.Equal(window.favorites_mode_remov_txt, window.add_to_favorites_menu_btn.Text)
        Assert.Equal(window.meal_mode_add_txt, window.add_to_meal_menu_btn.Text)
        Click(window, "Cake")
        Assert.Equal(window.favorites_mode_add_txt, window.add_to_favorites_tool_btn.ToolTipText)
        Assert.Equal(window.meal_mode_remove_txt, window.meal_add_tool_btn.ToolTipText)
    End Sub

    <Fact>
    Public Sub Favorites_and_meal_flip_their_flag_in_the_recipe_file()
        AddThree()
        Dim window = Start()
        Click(window, "Tea")
        ' Each press flips the flag and rewrites that line of the recipe's file; the tool button
        ' and the menu item act on the same flag.
        window.add_to_favorites_tool_btn.PerformClick()
        Assert.Contains("favorite='''True'''", RecipeText("Tea"))
        Assert.Equal(window.favorites_mode_remov_txt, window.add_to_favorites_menu_btn.Text)
        window.add_to_favorites_menu_btn.PerformClick()
        Assert.Contains("favorite='''False'''", RecipeText("Tea"))
        window.meal_add_tool_btn.PerformClick()
        Assert.Contains("meal='''True'''", RecipeText("Tea"))
        window.add_to_meal_menu_btn.PerformClick()
        Assert.Contains("meal='''False'''", RecipeText("Tea"))
    End Sub

    <Fact>
    Public Sub Collection_mode_saves_adds_shows_and_clears_the_collection()
        AddThree()
        Dim window = Start()
        ' Collection mode turns on check boxes; saving records the checked recipes in list order,
        ' and the menu item adds the clicked recipe after them.
        window.collection_tool_btn.PerformClick()
        Assert.True(window.Recipes_list.CheckBoxes)
        Assert.Equal(window.collection_mode_end_txt, window.collection_tool_btn.ToolTipText)
        Item(window, "Soup").Checked = True
        Item(window, "Tea").Checked = True
        window.save_collection_tool_btn.PerformClick()
        Click(window, "Cake")
        window.add_to_collection_menu_btn.PerformClick()
        ' Watching lists each name followed by a carriage return, Soup and Tea before Cake.
        Assert.Equal("Soup" & vbCr & "Tea" & vbCr & "Cake" & vbCr, Answering("OK", AddressOf window.watch_collection_btn.PerformClick))
        ' Clearing asks first: Cancel keeps all three, and OK empties the list.
        Answering("Cancel", AddressOf window.clear_collection_tool_btn.PerformClick)
        Assert.Equal(3, window.collection_list.Count)
        Answering("OK", AddressOf window.clear_collection_tool_btn.PerformClick)
        Assert.Equal(0, window.collection_list.Count)
        window.collection_tool_btn.PerformClick()
        Assert.False(window.Recipes_list.CheckBoxes)
        Assert.Equal(View.Tile, window.Recipes_list.View)
    End Sub

    <Fact>
    Public Sub Search_keeps_the_recipes_with_all_words_or_with_at_least_one()
        AddThree()
        AddRecipe("Bread", "name='''Bread'''", "ingredients='''flour yeast'''")
        Dim window = Start()
        ' In all-words mode only Tea holds both water and sugar; Soup lacks sugar, Cake lacks
        ' water and Bread has neither.
        window.search_tool_tbox.Text = "water sugar"
        Fire(window.search_tool_tbox, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
        Assert.Equal({"Tea"}, Names(window))
        ' load_library lists the whole library again before the second search.
        load_library()
        window.search_type_tool_btn.PerformClick()
        Assert.Equal(window.search_mode_one_txt, window.search_type_tool_btn.ToolTipText)
        ' One word is now enough: Soup, Cake and Tea each hold water or sugar, and Bread holds
        ' neither, so 3 are found.
        window.search_tool_btn.PerformClick()
        Assert.Equal({"Cake", "Soup", "Tea"}, Names(window))
        Assert.Equal(" 3 Recipes found.", window.Recipes_count_lbl.Text)
    End Sub

    <Fact>
    Public Sub Views_and_colors_change_the_list_and_the_window()
        Dim window = Start()
        window.Matrix_btn.PerformClick()
        Assert.Equal(View.LargeIcon, window.Recipes_list.View)
        window.Tile_btn.PerformClick()
        Assert.Equal(View.Tile, window.Recipes_list.View)
        window.List_btn.PerformClick()
        Assert.Equal(View.List, window.Recipes_list.View)
        Assert.False(window.Tile_btn.Checked)
        ' Each theme colours the window and the category list and checks its own button; after
        ' White, Dark is no longer checked.
        For Each theme In {(window.Color_Dark_btn, Color.DimGray), (window.Color_Warm_btn, Color.Cornsilk), (window.Color_Cold_btn, Color.AliceBlue), (window.Color_White_btn, Color.White)}
            theme.Item1.PerformClick()
            Assert.Equal(theme.Item2, window.BackColor)
            Assert.Equal(theme.Item2, window.Category_list.BackColor)
            Assert.True(theme.Item1.Checked)
        Next
        Assert.False(window.Color_Dark_btn.Checked)
    End Sub

    <Fact>
    Public Sub Delete_asks_then_removes_the_recipe_folder_and_reloads_the_list()
        AddThree()
        Dim window = Start()
        Click(window, "Soup")
        Answering("No", AddressOf window.delete_recipe_tool_btn.PerformClick)
        Assert.Equal({"Cake", "Soup", "Tea"}, Names(window))
        ' The question is delete_verify_massage followed by the name and a question mark; Yes
        ' removes the recipe's folder and reloads the list.
        Assert.Equal(window.delete_verify_massage & "Soup?", Answering("Yes", AddressOf window.delete_recipe_tool_btn.PerformClick))
        Assert.False(IO.Directory.Exists(IO.Path.Combine(folder, "Recipes", "Soup")))
        Assert.Equal({"Cake", "Tea"}, Names(window))
        Click(window, "Tea")
        Answering("Yes", AddressOf window.delete_recipe_menu_btn.PerformClick)
        Assert.Equal({"Cake"}, Names(window))
        Assert.Equal(" 1 Recipes found.", window.Recipes_count_lbl.Text)
    End Sub
End Class
