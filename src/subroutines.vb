''' <summary>
''' Shared helpers for the recipe-book forms FCB and new_recipe_form. Settings and recipes are
''' stored as text entries shaped key'''value''': get_info reads the first matching key, and
''' save_config rewrites one entry or appends it. load_configs applies stored settings to FCB, then
''' calls switch_language, which takes each control's text from the languages file for
''' FCB.global_language and ends by calling load_library. load_library, catrgorie_filter and search
''' each rebuild FCB.ImageList and FCB.Recipes_list together, keeping a "no image" entry at index 0.
''' fill_recipe_page turns a layout file and a recipe file into HTML, and make_html_file_and_show
''' writes that HTML to a "temp recipe" folder and shows it.
''' </summary>
Public Module subroutines

    ''' <summary>
    ''' Holds one recipe's data as plain public fields, mostly as text; prepared_count is the one
    ''' integer. fill_recipe_page fills in the date and the five text sections of
    ''' FCB.selected_recipe.
    ''' </summary>
    Public Class Recipe
        Public name As String = ""
        Public img As String = ""
        Public in_favorite As Boolean = False
        Public in_meal As Boolean = False
        Public in_collection As Boolean = False

        Public prepared_count As Integer = 0
        ''' <summary>
        ''' "-" is the same default that fill_recipe_page uses when a recipe file has no
        ''' last_done_date= entry.
        ''' </summary>
        Public last_prep_date As String = "-"

        Public category As String = ""
        Public level As String = ""
        Public servings As String = ""

        Public time As String = ""

        Public ingredients As String = ""
        Public directions As String = ""
        Public equipment As String = ""
        Public nutrition As String = ""
        Public notes As String = ""

        ''' <summary>
        ''' Sets only the name. Although n is passed ByRef, it is only read, so the caller's
        ''' variable is left unchanged.
        ''' </summary>
        Public Sub New(ByRef n As String)
            name = n
        End Sub

    End Class


    ''' <summary>
    ''' Returns the text between the first ''' after the first occurrence of key and the next '''.
    ''' The key is matched as a plain substring anywhere in database. When key does not occur at
    ''' all, old_information is returned unchanged, which lets callers pass the current setting as
    ''' the default.
    ''' </summary>
    Function get_info(ByVal old_information As String, ByVal database As String, ByVal key As String) As String
        Dim new_information_start As Integer = InStr(database, key)
        Dim new_information_end As Integer
        If new_information_start > 0 Then
            ' Finds the opening ''' after the key and adds 2, which turns its 1-based position
            ' into the 0-based index of the value's first character. For "a='''xy'''" the marker
            ' is at 3, so the value starts at index 5.
            new_information_start = InStr(new_information_start + 1, database, "'''", CompareMethod.Text) + 2
            ' The closing search begins at the value's first character, so an empty value still
            ' finds its own marker. In the example the closing marker is at 8, and Substring takes
            ' 8 - 5 - 1 = 2 characters, "xy".
            new_information_end = InStr(new_information_start + 1, database, "'''", CompareMethod.Text)
            Return database.Substring(new_information_start, new_information_end - new_information_start - 1)
        Else
            Return old_information
        End If
    End Function

    ''' <summary>
    ''' Loads the whole file into text, which is passed by reference, and returns True when the file
    ''' exists. Otherwise it returns False and leaves text as it was, so callers test the result
    ''' before parsing.
    ''' </summary>
    Function read_file(ByRef text As String, ByVal file_name As String) As Boolean
        On Error Resume Next
        If My.Computer.FileSystem.FileExists(file_name) = True Then
            ' The file is read as UTF-8. The reader is closed right after ReadToEnd, so
            ' save_config can rewrite the same file after reading it.
            Dim RECIPE_FILE As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(file_name, System.Text.Encoding.GetEncoding("UTF-8"))
            text = RECIPE_FILE.ReadToEnd()
            RECIPE_FILE.Close()
            read_file = True
            Exit Function
        End If
        read_file = False
    End Function

    ''' <summary>
    ''' Picks one language's piece from a value shaped like lang1{text}lang2{text}. It finds key,
    ''' then returns what lies between the next { and the following }. It returns "" when key is
    ''' absent, including when data itself is empty.
    ''' </summary>
    Function get_language_value(ByVal data As String, ByVal key As String) As String
        Dim key_index As Integer = InStr(data, key)
        Dim key_end As Integer
        If key_index > 0 Then
            key_index = InStr(key_index + 1, data, "{", CompareMethod.Text)
            key_end = InStr(key_index + 1, data, "}", CompareMethod.Text)
            ' Example: in "lang1{Hi}" the { is at 1-based position 6, which as a 0-based index
            ' points at "H". The } is at 9, so 9 - 6 - 1 = 2 characters, "Hi", are returned.
            Return data.Substring(key_index, key_end - key_index - 1)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Handles three cases. It replaces the value of config_name in file_name, or appends
    ''' config_name'''value''' when the key is absent, or creates the file with only that entry when
    ''' the file cannot be read. Under On Error Resume Next, any failing step is skipped without
    ''' notice.
    ''' </summary>
    Sub save_config(ByVal config_name As String, ByVal config_value As String, ByVal file_name As String)
        On Error Resume Next
        Dim data As String = ""
        Dim part1 As String = ""
        Dim part2 As String = ""
        If read_file(data, file_name) Then
            Dim config_index As Integer = InStr(data, config_name)
            Dim config_end As Integer
            If config_index > 0 Then
                ' As in get_info, this is the 0-based index of the value's first character. It
                ' also equals the length of the text up to and including the opening marker.
                config_index = InStr(config_index + 1, data, "'''", CompareMethod.Text) + 2
                ' The search starts at the value's first character (position 6), so an empty
                ' value finds its own closing marker. In that example the closing marker is at 8,
                ' so config_end is 7, the zero-based index of its first quote, and part2 is "'''".
                config_end = InStr(config_index + 1, data, "'''", CompareMethod.Text) - 1
                ' part1 ends with the opening marker and part2 starts with the closing marker.
                ' Only the old value is swapped, and the whole file is rewritten with everything
                ' else unchanged.
                part1 = data.Substring(0, config_index)
                part2 = data.Substring(config_end, data.Length - config_end)
                Dim FILE As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(file_name, False)
                FILE.Write(part1 & config_value & part2)
                FILE.Close()
            Else
                ' Opened for appending; the empty WriteLine starts a new line so the new entry
                ' does not run on from the last one.
                Dim FILE As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(file_name, True)
                FILE.WriteLine("")
                FILE.Write(config_name & "'''" & config_value & "'''")
                FILE.Close()
            End If
        Else
            ' A file that could not be read is overwritten with the single entry, with no leading
            ' line break.
            Dim FILE As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(file_name, False)
            FILE.Write(config_name & "'''" & config_value & "'''")
            FILE.Close()
        End If
    End Sub

    ''' <summary>
    ''' Relabels the main form in the current language, sets its reading direction and repositions
    ''' direction-dependent lines and icons. It then reloads the recipe list so the labels built
    ''' from the new texts are refreshed.
    ''' </summary>
    Sub switch_language()
        On Error Resume Next
        Dim data As String = ""
        Dim info As String = ""
        If read_file(data, FCB.languages_file_name) Then
            With FCB

                'main window
                FCB.Text = get_language_value(get_info(info, data, "FCB.Text="), FCB.global_language) & FCB.program_version
                FCB.File_btn.Text = get_language_value(get_info(info, data, "File_btn.Text="), FCB.global_language)
                FCB.Change_Directory_btn.Text = get_language_value(get_info(info, data, "Change_Directory_btn="), FCB.global_language)
                FCB.Import_btn.Text = get_language_value(get_info(info, data, "Import_btn.Text="), FCB.global_language)
                FCB.Export_btn.Text = get_language_value(get_info(info, data, "Export_btn.Text="), FCB.global_language)
                FCB.RestartProgram_btn.Text = get_language_value(get_info(info, data, "RestartProgram_btn.Text="), FCB.global_language)
                FCB.Exit_btn.Text = get_language_value(get_info(info, data, "Exit_btn.Text="), FCB.global_language)
                FCB.View_btn.Text = get_language_value(get_info(info, data, "View_btn.Text="), FCB.global_language)
                FCB.Language_btn.Text = get_language_value(get_info(info, data, "Language_btn.Text="), FCB.global_language)
                FCB.lang1_btn.Text = get_language_value(get_info(info, data, "lang1_btn.Text="), FCB.global_language)
                FCB.lang2_btn.Text = get_language_value(get_info(info, data, "lang2_btn.Text="), FCB.global_language)
                FCB.lang3_btn.Text = get_language_value(get_info(info, data, "lang3_btn.Text="), FCB.global_language)
                FCB.lang4_btn.Text = get_language_value(get_info(info, data, "lang4_btn.Text="), FCB.global_language)
                FCB.Matrix_btn.Text = get_language_value(get_info(info, data, "Matrix_btn.Text="), FCB.global_language)
                FCB.Tile_btn.Text = get_language_value(get_info(info, data, "Tile_btn.Text="), FCB.global_language)
                FCB.List_btn.Text = get_language_value(get_info(info, data, "List_btn.Text="), FCB.global_language)
                FCB.Colors_btn.Text = get_language_value(get_info(info, data, "Colors_btn.Text="), FCB.global_language)
                ' The white colour button reads the entry stored under the key
                ' "Color_Defalt_btn.Text=".
                FCB.Color_White_btn.Text = get_language_value(get_info(info, data, "Color_Defalt_btn.Text="), FCB.global_language)
                FCB.Color_Dark_btn.Text = get_language_value(get_info(info, data, "Color_Dark_btn.Text="), FCB.global_language)
                FCB.Color_Warm_btn.Text = get_language_value(get_info(info, data, "Color_Warm_btn.Text="), FCB.global_language)
                FCB.Color_Cold_btn.Text = get_language_value(get_info(info, data, "Color_Cold_btn.Text="), FCB.global_language)
                FCB.Tools_btn.Text = get_language_value(get_info(info, data, "Tools_btn.Text="), FCB.global_language)
                FCB.UnitCalculator_btn.Text = get_language_value(get_info(info, data, "UnitCalculator_btn.Text="), FCB.global_language)
                FCB.watch_collection_btn.Text = get_language_value(get_info(info, data, "watch_collection_btn.Text="), FCB.global_language)
                FCB.Help_btn.Text = get_language_value(get_info(info, data, "Help_btn.Text="), FCB.global_language)
                FCB.About_btn.Text = get_language_value(get_info(info, data, "About_btn.Text="), FCB.global_language)
                FCB.HowToUse_btn.Text = get_language_value(get_info(info, data, "HowToUse_btn.Text="), FCB.global_language)
                ' The default text is kept in a field as well as shown in the box, so other code
                ' can compare against it.
                FCB.Add_category_box_defalt = get_language_value(get_info(info, data, "Add_category_box_defalt="), FCB.global_language)
                FCB.Add_category_box.Text = FCB.Add_category_box_defalt
                FCB.Categories_lbl.Text = get_language_value(get_info(info, data, "Categories_lbl.Text="), FCB.global_language)

                ' The looked-up text is converted implicitly to the form's RightToLeft value. If
                ' the conversion fails, On Error Resume Next skips this assignment and the
                ' previous setting stays.
                FCB.RightToLeft = get_language_value(get_info(info, data, "FCB.RightToLeft="), FCB.global_language)
                FCB.recipes_added = get_language_value(get_info(info, data, "recipes_added="), FCB.global_language)
                FCB.dir_lbl_text = get_language_value(get_info(info, data, "dir_lbl_text="), FCB.global_language)

                ' Rebuilt in a fixed order that catrgorie_filter depends on. Index 0 shows the
                ' whole library, and indexes 1 and 2 map to the favorite and meal flags.
                FCB.fixed_category_list.Items.Clear()
                FCB.fixed_category_list.Items.Add(get_language_value(get_info(info, data, "fixed_category_0="), FCB.global_language))
                FCB.fixed_category_list.Items.Add(get_language_value(get_info(info, data, "fixed_category_1="), FCB.global_language))
                FCB.fixed_category_list.Items.Add(get_language_value(get_info(info, data, "fixed_category_2="), FCB.global_language))

                'recipes list menu
                FCB.add_to_collection_menu_btn.Text = get_language_value(get_info(info, data, "add_to_collection_btn.Text="), FCB.global_language)
                FCB.add_to_favorites_menu_btn.Text = get_language_value(get_info(info, data, "add_to_favorites_btn.Text="), FCB.global_language)
                FCB.add_to_meal_menu_btn.Text = get_language_value(get_info(info, data, "add_to_meal_btn.Text="), FCB.global_language)
                FCB.edit_recipe_menu_btn.Text = get_language_value(get_info(info, data, "edit_recipe_btn.Text="), FCB.global_language)
                FCB.delete_recipe_menu_btn.Text = get_language_value(get_info(info, data, "delete_recipe_btn.Text="), FCB.global_language)


                'category list menu
                FCB.delete_categoie_item_menu_btn.Text = get_language_value(get_info(info, data, "delete_item_btn.Text="), FCB.global_language)
                FCB.rename_categorie_item_menu_btn.Text = get_language_value(get_info(info, data, "rename_item_btn.Text="), FCB.global_language)

                'tool tips
                FCB.edit_recipe_menu_btn.ToolTipText = get_language_value(get_info(info, data, "edit_recipe_btn.ToolTipText="), FCB.global_language)
                FCB.add_to_favorites_menu_btn.ToolTipText = get_language_value(get_info(info, data, "add_to_favorites_btn.ToolTipText="), FCB.global_language)
                FCB.add_to_collection_menu_btn.ToolTipText = get_language_value(get_info(info, data, "add_to_collection_btn.ToolTipText="), FCB.global_language)

                FCB.delete_categoie_item_menu_btn.ToolTipText = get_language_value(get_info(info, data, "Delete_item_btn.ToolTipText="), FCB.global_language)
                FCB.rename_categorie_item_menu_btn.ToolTipText = get_language_value(get_info(info, data, "Rename_item_btn.ToolTipText="), FCB.global_language)

                FCB.edit_tool_btn.ToolTipText = get_language_value(get_info(info, data, "ToolTip.edit_tool_btn="), FCB.global_language)
                FCB.done_tool_btn.ToolTipText = get_language_value(get_info(info, data, "ToolTip.done_tool_btn="), FCB.global_language)

                FCB.new_recipe_tool_btn.ToolTipText = get_language_value(get_info(info, data, "ToolTip.new_recipe_tool_btn="), FCB.global_language)
                FCB.back_tool_btn.ToolTipText = get_language_value(get_info(info, data, "ToolTip.back_tool_btn="), FCB.global_language)

                FCB.new_window_tool_btn.ToolTipText = get_language_value(get_info(info, data, "new_window_tool_btn="), FCB.global_language)
                FCB.print_tool_btn.ToolTipText = get_language_value(get_info(info, data, "print_tool_btn="), FCB.global_language)

                FCB.delete_recipe_tool_btn.ToolTipText = get_language_value(get_info(info, data, "delete_recipe_tool_btn="), FCB.global_language)

                ' The add and remove texts are both kept, so the tool button's tooltip can be
                ' switched between them. Here each toggle button starts with its add, start or all
                ' text.
                FCB.favorites_mode_add_txt = get_language_value(get_info(info, data, "favorites_mode_add_txt="), FCB.global_language)
                FCB.favorites_mode_remov_txt = get_language_value(get_info(info, data, "favorites_mode_remov_txt="), FCB.global_language)
                FCB.add_to_favorites_tool_btn.ToolTipText = FCB.favorites_mode_add_txt

                FCB.meal_mode_add_txt = get_language_value(get_info(info, data, "meal_mode_add_txt="), FCB.global_language)
                FCB.meal_mode_remove_txt = get_language_value(get_info(info, data, "meal_mode_remove_txt="), FCB.global_language)
                FCB.meal_add_tool_btn.ToolTipText = FCB.meal_mode_add_txt

                FCB.collection_mode_start_txt = get_language_value(get_info(info, data, "collection_mode_start_txt="), FCB.global_language)
                FCB.collection_mode_end_txt = get_language_value(get_info(info, data, "collection_mode_end_txt="), FCB.global_language)
                FCB.collection_tool_btn.ToolTipText = FCB.collection_mode_start_txt
                FCB.save_collection_tool_btn.ToolTipText = get_language_value(get_info(info, data, "save_collection_tool_btn="), FCB.global_language)
                FCB.clear_collection_tool_btn.ToolTipText = get_language_value(get_info(info, data, "clear_collection_tool_btn="), FCB.global_language)

                FCB.search_mode_one_txt = get_language_value(get_info(info, data, "search_mode_one_txt="), FCB.global_language)
                FCB.search_mode_all_txt = get_language_value(get_info(info, data, "search_mode_all_txt="), FCB.global_language)
                FCB.search_type_tool_btn.ToolTipText = FCB.search_mode_all_txt
                FCB.search_tool_tbox.ToolTipText = get_language_value(get_info(info, data, "search_tool_tbox="), FCB.global_language)
                FCB.search_tool_btn.ToolTipText = get_language_value(get_info(info, data, "search_tool_btn="), FCB.global_language)

                FCB.header_level = get_language_value(get_info(info, data, "header_level="), FCB.global_language)
                FCB.header_servings = get_language_value(get_info(info, data, "header_servings="), FCB.global_language)
                FCB.header_prep = get_language_value(get_info(info, data, "header_prep="), FCB.global_language)
                FCB.header_cook = get_language_value(get_info(info, data, "header_cook="), FCB.global_language)
                FCB.header_total = get_language_value(get_info(info, data, "header_total="), FCB.global_language)
                FCB.header_prepared = get_language_value(get_info(info, data, "header_prepared="), FCB.global_language)
                FCB.header_lastmade = get_language_value(get_info(info, data, "header_lastmade="), FCB.global_language)
                FCB.header_ingredients = get_language_value(get_info(info, data, "header_ingredients="), FCB.global_language)
                FCB.header_directions = get_language_value(get_info(info, data, "header_directions="), FCB.global_language)
                FCB.header_equipment = get_language_value(get_info(info, data, "header_equipment="), FCB.global_language)
                FCB.header_nutrition = get_language_value(get_info(info, data, "header_nutrition="), FCB.global_language)
                FCB.header_notes = get_language_value(get_info(info, data, "header_notes="), FCB.global_language)

                FCB.ToolTip.SetToolTip(FCB.insert_pic_btn, get_language_value(get_info(info, data, "ToolTip.insert_pic_btn="), FCB.global_language))

                FCB.delete_verify_massage = get_language_value(get_info(info, data, "delete_verify_massage="), FCB.global_language)

                ' The context menus copy the form's direction, so these lines must stay after the
                ' RightToLeft assignment above.
                FCB.Recipes_list_Menu.RightToLeft = FCB.RightToLeft
                FCB.Category_list_Menu.RightToLeft = FCB.RightToLeft

            End With
        End If

        ' This block runs whether or not the languages file was read, so the layout follows
        ' whatever RightToLeft value the form has. Right to left, the divider sits 145 px from the
        ' form's right edge, and the categories underline spans from Width - 130 to Width - 30.
        If FCB.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
            FCB.line_vertical.X1 = FCB.Width - 145
            FCB.line_vertical.X2 = FCB.Width - 145
            FCB.line_categories.X1 = FCB.Width - 30
            FCB.line_categories.X2 = FCB.Width - 130
            FCB.back_tool_btn.Image = My.Resources.back_icon_rtl_32
            FCB.new_window_tool_btn.Image = My.Resources.new_window_rtl_32
        Else
            ' Left to right, the divider sits 3 px past the category list's right edge, and the
            ' underline spans x = 14 to 115.
            FCB.line_vertical.X1 = FCB.Category_list.Location.X + FCB.Category_list.Width + 3
            FCB.line_vertical.X2 = FCB.Category_list.Location.X + FCB.Category_list.Width + 3
            FCB.line_categories.X1 = 14
            FCB.line_categories.X2 = 115
            FCB.back_tool_btn.Image = My.Resources.back_icon_ltr_32
            FCB.new_window_tool_btn.Image = My.Resources.new_window_ltr_32
        End If

        ' load_library rebuilds the recipe list and composes the count and folder labels from
        ' recipes_added and dir_lbl_text. This clears any active filter or search.
        load_library()
    End Sub

    ''' <summary>
    ''' Works the same way as switch_language, but for new_recipe_form, whose entries carry the
    ''' "nrf." prefix. No layout or direction changes are made here.
    ''' </summary>
    Sub switch_language_recipe_editor()
        On Error Resume Next
        Dim data As String = ""
        Dim info As String = ""
        If read_file(data, FCB.languages_file_name) Then
            With new_recipe_form
                ' Missing entries leave the editor's texts empty, as in switch_language.
                .Text = get_language_value(get_info(info, data, "nrf.Text="), FCB.global_language)

                .name_lbl.Text = get_language_value(get_info(info, data, "nrf.name_lbl="), FCB.global_language)
                .categories_lbl.Text = get_language_value(get_info(info, data, "nrf.categories_lbl="), FCB.global_language)
                .other_lbl.Text = get_language_value(get_info(info, data, "nrf.other_lbl="), FCB.global_language)

                .level_lbl.Text = get_language_value(get_info(info, data, "nrf.level_lbl="), FCB.global_language)
                .servings_lbl.Text = get_language_value(get_info(info, data, "nrf.servings_lbl="), FCB.global_language)

                .prep_lbl.Text = get_language_value(get_info(info, data, "nrf.prep_lbl="), FCB.global_language)
                .cook_lbl.Text = get_language_value(get_info(info, data, "nrf.cook_lbl="), FCB.global_language)
                .total_lbl.Text = get_language_value(get_info(info, data, "nrf.total_lbl="), FCB.global_language)

                .ok_categories_btn.Text = get_language_value(get_info(info, data, "nrf.ok_categories_btn="), FCB.global_language)
                .cencel_categories_btn.Text = get_language_value(get_info(info, data, "nrf.cencel_categories_btn="), FCB.global_language)

                .ingredients_tab.Text = get_language_value(get_info(info, data, "nrf.ingredients_tab="), FCB.global_language)
                .directions_tab.Text = get_language_value(get_info(info, data, "nrf.directions_tab="), FCB.global_language)
                .equipment_tab.Text = get_language_value(get_info(info, data, "nrf.equipment_tab="), FCB.global_language)
                .nutritions_tab.Text = get_language_value(get_info(info, data, "nrf.nutritions_tab="), FCB.global_language)
                .notes_tab.Text = get_language_value(get_info(info, data, "nrf.notes_tab="), FCB.global_language)

                .save_btn.Text = get_language_value(get_info(info, data, "nrf.save_btn="), FCB.global_language)
                .cancel_btn.Text = get_language_value(get_info(info, data, "nrf.cancel_btn="), FCB.global_language)

                .cancel_massage = get_language_value(get_info(info, data, "nrf.cancel_massage="), FCB.global_language)
                .cancel_title = get_language_value(get_info(info, data, "nrf.cancel_title="), FCB.global_language)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Returns a picture for the recipe folder: the first file, in GetFiles order, whose name
    ''' contains one of FCB.image_types. Through img_full_path it also reports that file's path.
    ''' With no match it returns the food5 resource and leaves img_full_path unchanged.
    ''' </summary>
    Function add_any_pictue_recipe(ByVal recipe_name As String, Optional ByRef img_full_path As String = "") As Image
        Dim recipe_path As String = FCB.current_library_path & "\" & recipe_name
        For Each file_name As String In My.Computer.FileSystem.GetFiles(recipe_path)
            ' InStrRev gives the 1-based position of the last separator, which as a 0-based
            ' Substring start skips past it and keeps only the file name.
            Dim img_name As String = file_name.Substring(InStrRev(file_name, IO.Path.DirectorySeparatorChar))
            For Each ext_type In FCB.image_types
                ' Only the file name is lowercased, so image_types entries match only in
                ' lowercase. A match anywhere in the name counts, not only at its end.
                If InStrRev(LCase(img_name), ext_type) > 0 Then
                    img_full_path = file_name
                    ' A copy of the picture is returned, so the file is not kept open and the
                    ' picture still draws once its stream is closed.
                    Using stream As New System.IO.FileStream(file_name, System.IO.FileMode.Open, System.IO.FileAccess.Read), recipe_image As Image = Image.FromStream(stream)
                        Return New Bitmap(recipe_image)
                    End Using
                End If
            Next
        Next
        Return My.Resources.food5
    End Function

    ''' <summary>
    ''' Rebuilds FCB.ImageList and FCB.Recipes_list from the subfolders of current_library_path,
    ''' each taken as one recipe named after its folder. It then updates the count and folder
    ''' labels. On Error Resume Next skips any failing statement rather than stopping the load.
    ''' </summary>
    Sub load_library()
        On Error Resume Next
        Dim recipes_count As Integer = 0
        Dim recipe_images_count As Integer = 0
        Dim recipe_name As String
        FCB.ImageList.Images.Clear()
        FCB.Recipes_list.Items.Clear()
        ' The "no image" entry at index 0 offsets every recipe key by one, which the Keys lookup
        ' below depends on.
        FCB.ImageList.Images.Add("no image", My.Resources.food5)
        'calc recipes count
        For Each directory_name As String In My.Computer.FileSystem.GetDirectories(FCB.current_library_path)
            If directory_name <> Nothing Then
                recipes_count += 1
            End If
        Next
        FCB.total_recipes_count = recipes_count

        FCB.Recipes_count_lbl.Visible = False
        'loading recipes
        If recipes_count <> 0 Then
            For Each directory_name As String In My.Computer.FileSystem.GetDirectories(FCB.current_library_path)
                ' The folder's last path segment becomes both the image key and the list item
                ' text.
                recipe_name = directory_name.Substring(InStrRev(directory_name, IO.Path.DirectorySeparatorChar))
                FCB.ImageList.Images.Add(recipe_name, add_any_pictue_recipe(recipe_name))
                recipe_images_count += 1
                ' The counter is raised after each Add, so Keys(recipe_images_count) is the key
                ' just added. For a first folder "Soup", Keys is {"no image", "Soup"}, and Keys(1)
                ' is "Soup".
                FCB.Recipes_list.Items.Add(recipe_name, FCB.ImageList.Images.Keys(recipe_images_count))
            Next
        End If

        ' The label shows how many recipes were loaded, followed by the language's recipes_added
        ' text.
        FCB.Recipes_count_lbl.Text = " " & recipe_images_count & " " & FCB.recipes_added & "."
        FCB.Recipes_count_lbl.Visible = True

        FCB.dir_lbl.Text = FCB.dir_lbl_text & ": " & FCB.current_library_path
    End Sub

    ''' <summary>
    ''' Lets the user pick a library folder and stores it relative to the startup folder when it
    ''' lies inside it. Cancelling leaves the path unchanged. The list is not reloaded here.
    ''' </summary>
    Sub select_library()
        If FCB.FolderBrowser.ShowDialog = DialogResult.OK Then
            FCB.current_library_path = FCB.FolderBrowser.SelectedPath
            ' Picking the startup folder itself is stored as ".".
            If FCB.current_library_path = Application.StartupPath Then
                FCB.current_library_path = "."
            ElseIf InStr(FCB.current_library_path, Application.StartupPath.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar) = 1 Then
                ' Startup paths longer than 4 characters have no trailing separator, so one extra
                ' character is dropped. "D:\App" with "D:\App\Lib" gives Substring(7) = "Lib". A
                ' root such as "C:\" already ends with one, so "C:\Recipes" becomes "Recipes".
                If Application.StartupPath.Length > 4 Then
                    FCB.current_library_path = FCB.current_library_path.Substring(Application.StartupPath.Length + 1)
                Else
                    FCB.current_library_path = FCB.current_library_path.Substring(Application.StartupPath.Length)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the menu entry for FCB.view_list and sets the matching list view, after first
    ''' unchecking all three entries.
    ''' </summary>
    Sub check_view()
        FCB.Matrix_btn.Checked = False
        FCB.List_btn.Checked = False
        FCB.Tile_btn.Checked = False

        Select Case FCB.view_list
            Case "Matrix"
                FCB.Matrix_btn.Checked = True
                FCB.Recipes_list.View = View.LargeIcon
            Case "Tile"
                FCB.Tile_btn.Checked = True
                FCB.Recipes_list.View = View.Tile
            Case "List"
                FCB.List_btn.Checked = True
                FCB.Recipes_list.View = View.List
            ' An unknown value checks the Matrix entry but leaves the list's current View
            ' unchanged.
            Case Else
                FCB.Matrix_btn.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' Only the menu check marks are set here; no colours are applied. The stored name "defalt" and
    ''' any unknown value both check the white entry.
    ''' </summary>
    Sub check_theme_color()
        FCB.Color_White_btn.Checked = False
        FCB.Color_Dark_btn.Checked = False
        FCB.Color_Warm_btn.Checked = False
        FCB.Color_Cold_btn.Checked = False

        Select Case FCB.theme_colors
            Case "defalt"
                FCB.Color_White_btn.Checked = True
            Case "Dark"
                FCB.Color_Dark_btn.Checked = True
            Case "Warm"
                FCB.Color_Warm_btn.Checked = True
            Case "Cold"
                FCB.Color_Cold_btn.Checked = True
            Case Else
                FCB.Color_White_btn.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Checks the menu entry for FCB.global_language, falling back to lang1 for an unknown value.
    ''' </summary>
    Sub check_language()
        FCB.lang2_btn.Checked = False
        FCB.lang1_btn.Checked = False
        FCB.lang3_btn.Checked = False
        FCB.lang4_btn.Checked = False
        Select Case FCB.global_language
            Case "lang1"
                FCB.lang1_btn.Checked = True
            Case "lang2"
                FCB.lang2_btn.Checked = True
            Case "lang3"
                FCB.lang3_btn.Checked = True
            Case "lang4"
                FCB.lang4_btn.Checked = True
            Case Else
                FCB.lang1_btn.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Makes visible the language buttons named in a comma-separated list. It never hides a button,
    ''' so buttons that are already visible stay visible.
    ''' </summary>
    Private Sub showed_languages(ByVal l As String)
        ' Names must match exactly, with no trimming. "lang1, lang2" shows only lang1, because "
        ' lang2" keeps its space.
        Dim lang() As String = Split(l, ",")
        For Each language_name As String In lang
            Select Case language_name
                Case "lang1"
                    FCB.lang1_btn.Visible = True
                Case "lang2"
                    FCB.lang2_btn.Visible = True
                Case "lang3"
                    FCB.lang3_btn.Visible = True
                Case "lang4"
                    FCB.lang4_btn.Visible = True
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Reads the stored settings into FCB, using each field's current value when a key is missing.
    ''' It then refreshes the menus, texts, list and view. These refresh calls run even when the
    ''' file cannot be read, so the form shows its defaults.
    ''' </summary>
    Sub load_configs(ByVal file_name As String)
        On Error Resume Next
        Dim data As String = ""
        If read_file(data, file_name) Then
            FCB.global_language = get_info(FCB.global_language, data, "global_language=")
            FCB.theme_colors = get_info(FCB.theme_colors, data, "theme_colors=")
            FCB.view_list = get_info(FCB.view_list, data, "view_list=")
            ' The library path must be set before switch_language, because that call ends in
            ' load_library, which reads this path.
            FCB.current_library_path = get_info(FCB.current_library_path, data, "current_library_path=")
            ' The form properties receive text that is converted implicitly. When a key is
            ' missing, the fallback is taken from the fields window_state, window_width and
            ' window_height.
            FCB.WindowState = get_info(FCB.window_state, data, "WindowState=")
            FCB.Width = get_info(FCB.window_width, data, "window_width=")
            FCB.Height = get_info(FCB.window_height, data, "window_height=")
            ' With no show_languages= entry, lang1 and lang2 are made visible.
            showed_languages(get_info("lang1,lang2", data, "show_languages="))
        End If

        check_language()
        switch_language()
        check_view()
        check_theme_color()
    End Sub

    ''' <summary>
    ''' Joins the category list with ",|," and saves it under "catrgories_list=". For example,
    ''' "Soup" and "Cake" give "Soup,|,Cake,|,", which is trimmed to "Soup,|,Cake".
    ''' </summary>
    Sub save_category_list(ByVal file_name As String)
        Dim data_string As String = ""
        For Each item In FCB.Category_list.Items
            data_string &= (item.ToString & ",|,")
        Next
        ' An empty list saves nothing, so the file keeps the list it last held.
        If data_string.Length > 0 Then
            data_string = data_string.Substring(0, data_string.Length - 3)
            save_config("catrgories_list=", data_string, file_name)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the category list with the saved one. The list is cleared only when the file can be
    ''' read.
    ''' </summary>
    Sub load_category_list(ByVal file_name As String)
        Dim data As String = ""
        If read_file(data, file_name) Then
            ' When the key is missing the text is empty, and Split returns one empty string, so
            ' one blank item is added.
            FCB.Category_list.Items.Clear()
            Dim catrgories_string As String = ""
            catrgories_string = get_info(catrgories_string, data, "catrgories_list=")
            ' Split on the same ",|," separator that save_category_list writes. A category whose
            ' text contains ",|," comes back as two items.
            Dim categories_list() As String = Split(catrgories_string, ",|,")
            For Each item As String In categories_list
                FCB.Category_list.Items.Add(item)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows only the recipes that belong to a category. The three fixed entries stand for all
    ''' recipes, favorites and meals, and any other name is a user category. A recipe belongs when
    ''' its own text file marks it.
    ''' </summary>
    Sub catrgorie_filter(ByVal field_name As String)
        ' Entry 0 simply reloads the whole library. Entries 1 and 2 become the "favorite" and
        ' "meal" flag keys of the recipe files.
        If field_name = FCB.fixed_category_list.Items(0) Then
            load_library()
        Else
            If field_name = FCB.fixed_category_list.Items(1) Then
                field_name = "favorite"
            ElseIf field_name = FCB.fixed_category_list.Items(2) Then
                field_name = "meal"
            End If
            Dim text_data As String = ""
            Dim catogory_list As String = ""
            Dim status As String = ""
            Dim recipes_count As Integer = 0
            Dim recipe_name As String
            ' The image list and recipe list are rebuilt with "no image" at index 0, so
            ' Keys(recipes_count) finds the newly added key, as in load_library.
            FCB.ImageList.Images.Clear()
            FCB.Recipes_list.Items.Clear()
            FCB.ImageList.Images.Add("no image", My.Resources.food5)
            For Each directory_name In My.Computer.FileSystem.GetDirectories(FCB.current_library_path)
                recipe_name = directory_name.Substring(InStrRev(directory_name, IO.Path.DirectorySeparatorChar))
                If read_file(text_data, FCB.current_library_path & "\" & recipe_name & "\" & recipe_name & ".txt") Then
                    ' For a user category the flag key is the name followed by "=". A recipe file
                    ' may lack that key, in which case the "False" default leaves the match to the
                    ' categories text.
                    status = get_info("False", text_data, field_name & "=")
                    catogory_list = get_info("", text_data, "categories=")
                    ' A recipe matches when its categories text contains field_name anywhere,
                    ' ignoring case, or when its flag value contains "true", ignoring case.
                    ' Filtering by "Cake" therefore also shows a recipe in "Cakes". InStr's
                    ' position is converted to Boolean, so any nonzero position counts as true.
                    If InStr(catogory_list, field_name, CompareMethod.Text) > 0 Or InStr(status, "true", CompareMethod.Text) Then
                        FCB.ImageList.Images.Add(recipe_name, add_any_pictue_recipe(recipe_name))
                        recipes_count += 1
                        FCB.Recipes_list.Items.Add(recipe_name, FCB.ImageList.Images.Keys(recipes_count))
                    End If
                End If
            Next
            FCB.Recipes_count_lbl.Text = " " & recipes_count & " " & FCB.recipes_added & "."
            ' The shown list has changed, so the selection is cleared. total_recipes_count stays
            ' as load_library set it.
            FCB.selected_recipe.name = ""
            FCB.selected_recipe_lbl.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Keeps the shown recipes whose text files contain the search words. In "all" mode every word
    ''' must appear; in the other mode any one word is enough.
    ''' </summary>
    Sub search(ByVal names As String, ByVal search_type As String)
        ' Words are split on spaces, and repeated spaces add no empty words.
        Dim words() As String = names.Split(New Char() {" "}, StringSplitOptions.RemoveEmptyEntries)
        Dim text_data As String = ""
        Dim recipes_list As New List(Of String)
        Dim recipes_count As Integer = 0
        ' Names are taken from the list as it stands. A search therefore narrows whatever a filter
        ' or an earlier search left shown, not the whole library.
        For Each item In FCB.Recipes_list.Items
            recipes_list.Add(item.text)
        Next
        FCB.ImageList.Images.Clear()
        FCB.Recipes_list.Items.Clear()
        FCB.ImageList.Images.Add("no image", My.Resources.food5)
        For Each recipe_name As String In recipes_list
            If read_file(text_data, FCB.current_library_path & "\" & recipe_name & "\" & recipe_name & ".txt") Then
                Dim i As Integer = 0
                ' Matching is case-sensitive and works by substring over the whole file text, key
                ' names included. A word such as "notes" is found in any file holding a "notes="
                ' entry.
                If search_type = "all" Then
                    For Each item In words
                        If InStr(text_data, item, CompareMethod.Binary) > 0 Then
                            i += 1
                        End If
                    Next
                    ' An empty or blank query leaves no words, so "all" keeps every recipe while
                    ' the other mode keeps none.
                    If i = words.Length Then
                        FCB.ImageList.Images.Add(recipe_name, add_any_pictue_recipe(recipe_name))
                        recipes_count += 1
                        FCB.Recipes_list.Items.Add(recipe_name, FCB.ImageList.Images.Keys(recipes_count))
                    End If
                Else
                    ' The first word found adds the recipe, and Exit For stops the scan, so each
                    ' recipe is added at most once.
                    For Each item In words
                        If InStr(text_data, item, CompareMethod.Binary) > 0 Then
                            FCB.ImageList.Images.Add(recipe_name, add_any_pictue_recipe(recipe_name))
                            recipes_count += 1
                            FCB.Recipes_list.Items.Add(recipe_name, FCB.ImageList.Images.Keys(recipes_count))
                            Exit For
                        End If
                    Next
                End If
            End If
        Next
        FCB.Recipes_count_lbl.Text = " " & recipes_count & " " & FCB.recipes_added & "."
        FCB.selected_recipe.name = ""
        FCB.selected_recipe_lbl.Text = ""
    End Sub

    ''' <summary>
    ''' Counts the occurrences of expression in search, ignoring case by default.
    ''' </summary>
    Function str_count(ByVal search As String, ByVal expression As String, Optional ByVal methud As Microsoft.VisualBasic.CompareMethod = CompareMethod.Text) As Integer
        Dim count As Integer = 0
        Dim start As Integer = 1
        Dim nextone As Integer = 0
        ' An empty expression is answered with 0 before any search.
        If expression.Length = 0 Then Return 0
        nextone = InStr(start, search, expression, methud)
        Do Until nextone = 0
            ' Restarting one character after each hit lets matches overlap. "aa" is counted twice
            ' in "aaa", at positions 1 and 2.
            start = nextone + 1
            count += 1
            nextone = InStr(start, search, expression, methud)
        Loop
        Return count
    End Function

    ''' <summary>
    ''' Builds the HTML page for recipe_name from the layout file. It sets the page picture box,
    ''' prepares the cover file in "temp recipe", and stores the date and the text sections in
    ''' FCB.selected_recipe. The layout must hold the exact placeholders replaced below, such as
    ''' {Title}, {preparation} and {notes}.
    ''' </summary>
    Function fill_recipe_page(ByVal recipe_name As String) As String
        Dim html_layout As String = ""
        Dim recipe_txt_data As String = ""
        Dim prepared_html As String = ""
        Dim time_string As String = ""
        Dim recipe_cover_full_path As String = ""
        Dim temp_folder_path As String
        Dim total_min, total_hour As Integer
        If read_file(html_layout, FCB.page_layout_file_name) Then

            ' Only an empty bgcolor='' attribute in the layout receives FCB.bgcolor.
            html_layout = html_layout.Replace("bgcolor=''", "bgcolor='" & FCB.bgcolor & "'")

            FCB.page_picture_box.Image = add_any_pictue_recipe(recipe_name)
            ' Right to left, the page direction and text alignment are flipped by exact text
            ' replacement. The picture is moved to 172 px from the panel's right edge.
            If FCB.RightToLeft = Windows.Forms.RightToLeft.Yes Then
                html_layout = html_layout.Replace("<html dir='ltr'>", "<html dir='rtl'>")
                html_layout = html_layout.Replace("text-align: left;", "text-align: right;")
                FCB.page_picture_box.Location = New Point(FCB.Panel1.Width - 172, FCB.page_picture_box.Location.Y)
            Else
                FCB.page_picture_box.Location = New Point(11, 6)
            End If

            If read_file(recipe_txt_data, FCB.current_library_path & "\" & recipe_name & "\" & recipe_name & ".txt") Then
                'if the file is not exiset the creat it
                temp_folder_path = My.Computer.FileSystem.CurrentDirectory & "\temp recipe"
                If My.Computer.FileSystem.DirectoryExists(temp_folder_path) = False Then
                    My.Computer.FileSystem.CreateDirectory(temp_folder_path)
                End If

                ' Only the path returned through the ByRef argument is used, and it is looked up
                ' for FCB.selected_recipe.name. When no picture file is found the path stays
                ' empty, and FileExists is false.
                add_any_pictue_recipe(FCB.selected_recipe.name, recipe_cover_full_path)

                If My.Computer.FileSystem.FileExists(recipe_cover_full_path) Then
                    My.Computer.FileSystem.CopyFile(recipe_cover_full_path, temp_folder_path & "\cover", True)
                Else
                    ' Without a picture file, the image in the picture box, which is the default
                    ' picture, is saved as the cover, through a stream that the file layer opens.
                    Using cover As IO.Stream = IO.File.Create(temp_folder_path & "\cover")
                        FCB.page_picture_box.Image.Save(cover, Imaging.ImageFormat.Png)
                    End Using
                End If

                ' The cover is referenced by the bare name "cover". make_html_file_and_show writes
                ' the page into the same "temp recipe" folder, so the name resolves beside it.
                html_layout = html_layout.Replace("{img cover}", "<img id='image' width='140px' src='cover'>")

                html_layout = html_layout.Replace("{Title}", get_info("", recipe_txt_data, "name="))
                html_layout = html_layout.Replace("{Category}", FCB.Categories_lbl.Text & ": " & get_info("", recipe_txt_data, "categories="))
                html_layout = html_layout.Replace("{Level}", FCB.header_level & ": " & get_info("", recipe_txt_data, "level="))
                html_layout = html_layout.Replace("{Servings}", FCB.header_servings & ": " & get_info("", recipe_txt_data, "servings="))
                'preparation time
                Dim prep_hour As String = "0"
                ' Missing time keys default to "0", so the sums below always receive numeric text.
                prep_hour = get_info(prep_hour, recipe_txt_data, "prep_hour=")
                Dim prep_min As String = "0"
                prep_min = get_info(prep_min, recipe_txt_data, "prep_min=")
                Dim cook_hour As String = "0"
                cook_hour = get_info(cook_hour, recipe_txt_data, "cook_hour=")
                Dim cook_min As String = "0"
                cook_min = get_info(cook_min, recipe_txt_data, "cook_min=")

                ' Int turns each stored text into a whole number before the minutes and hours are
                ' added separately.
                total_min = Int(prep_min) + Int(cook_min)
                total_hour = Int(prep_hour) + Int(cook_hour)

                'adjust mins
                If total_min >= 60 Then
                    total_hour += 1
                    total_min -= 60
                End If

                ' Prep and cook parts are shown as stored. The totals use ToString without
                ' padding, so 1 hour 5 minutes appears as 1:5.
                time_string = FCB.header_prep & ": " & prep_hour & ":" & prep_min & "  " & FCB.header_cook & ": " & cook_hour & ":" & cook_min & "  " & FCB.header_total & ": " & total_hour.ToString & ":" & total_min.ToString
                html_layout = html_layout.Replace("{preparation}", time_string)
                'prepared count
                FCB.page_prepared_num_lbl.Text = get_info("0", recipe_txt_data, "prepared_count=")
                html_layout = html_layout.Replace("{Prepared}", FCB.header_prepared & ": " & FCB.page_prepared_num_lbl.Text)
                'last prep date
                FCB.selected_recipe.last_prep_date = get_info("-", recipe_txt_data, "last_done_date=")
                html_layout = html_layout.Replace("{Last made}", FCB.header_lastmade & ": " & FCB.selected_recipe.last_prep_date)

                FCB.selected_recipe.ingredients = get_info("", recipe_txt_data, "ingredients=")
                FCB.selected_recipe.directions = get_info("", recipe_txt_data, "directions=")
                FCB.selected_recipe.equipment = get_info("", recipe_txt_data, "equipment=")
                FCB.selected_recipe.nutrition = get_info("", recipe_txt_data, "nutrition=")
                FCB.selected_recipe.notes = get_info("", recipe_txt_data, "notes=")

                ' Each line feed stays in place and gains a <br>, so lines break in the HTML, and
                ' culc_browser_height counts these marks. Notes are inserted without this change.
                FCB.selected_recipe.ingredients = FCB.selected_recipe.ingredients.Replace(vbLf, vbLf & "<br>")
                FCB.selected_recipe.directions = FCB.selected_recipe.directions.Replace(vbLf, vbLf & "<br>")
                FCB.selected_recipe.equipment = FCB.selected_recipe.equipment.Replace(vbLf, vbLf & "<br>")
                FCB.selected_recipe.nutrition = FCB.selected_recipe.nutrition.Replace(vbLf, vbLf & "<br>")

                html_layout = html_layout.Replace("{header_ingredients}", FCB.header_ingredients & ":")
                html_layout = html_layout.Replace("{ingredients}", FCB.selected_recipe.ingredients)
                html_layout = html_layout.Replace("{header_directions}", FCB.header_directions & ":")
                html_layout = html_layout.Replace("{directions}", FCB.selected_recipe.directions)
                html_layout = html_layout.Replace("{header_equipment}", FCB.header_equipment & ":")
                html_layout = html_layout.Replace("{equipment}", FCB.selected_recipe.equipment)
                html_layout = html_layout.Replace("{header_nutrition}", FCB.header_nutrition & ":")
                html_layout = html_layout.Replace("{nutrition}", FCB.selected_recipe.nutrition)
                html_layout = html_layout.Replace("{header_notes}", FCB.header_notes & ":")
                html_layout = html_layout.Replace("{notes}", FCB.selected_recipe.notes)
            End If
            ' If the recipe file could not be read, the page still holds its placeholders, and
            ' only the colour and direction changes have been made.
            Return html_layout
        Else
            ' A missing layout file shows a message and returns the empty string.
            MsgBox("Error: layout.html file not found..")
            Return html_layout
        End If
    End Function

    ''' <summary>
    ''' Estimates the page height in pixels from its line breaks and closing divs, treating each
    ''' mark as a 22 px line.
    ''' </summary>
    Function culc_browser_height(ByVal html As String) As Integer
        Dim browser_height As Integer = 0

        ' Both marks are counted case-insensitively, the str_count default.
        browser_height = str_count(html, "<br>")
        browser_height += str_count(html, "</div>")
        ' The product is assigned back to an Integer, so it is rounded. 30 marks become 33, giving
        ' (33 + 10) * 22 = 946. 25 marks give 27.5, which rounds to the even 28.
        browser_height = browser_height * 1.1
        Return (browser_height + 10) * 22
    End Function

    ''' <summary>
    ''' Writes html to temp.html under the current directory's "temp recipe" folder, where
    ''' fill_recipe_page also places the cover, and then shows that file in the browser.
    ''' </summary>
    Sub make_html_file_and_show(ByVal html As String)

        If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.CurrentDirectory & "\temp recipe") = False Then
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.CurrentDirectory & "\temp recipe")
        End If

        Dim file As System.IO.StreamWriter
        ' The relative path resolves against the current directory, the same folder as the one
        ' created above. False overwrites the previous page.
        file = My.Computer.FileSystem.OpenTextFileWriter("temp recipe\temp.html", False)
        file.Write(html)
        file.Close()
        ' The browser is given the absolute path of the file just written, so it must follow
        ' Close.
        FCB.MainWebBrowser.Navigate(My.Computer.FileSystem.CurrentDirectory & "\temp recipe\temp.html")
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then moves the folder at item to the recycle bin, reloads the list
    ''' and returns the form to its previous page.
    ''' </summary>
    Sub delete_item(ByVal item As String)
        ' The question shows delete_verify_massage followed by FCB.selected_recipe.name, while
        ' item is the folder that is deleted.
        Dim result = MsgBox(FCB.delete_verify_massage & FCB.selected_recipe.name & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "<<!>>")
        If result = MsgBoxResult.Yes Then
            ' Only error dialogs are shown. With ThrowException, cancelling one raises an
            ' exception, so the reload and go_back run only after a completed delete.
            My.Computer.FileSystem.DeleteDirectory(item, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
            load_library()
            FCB.go_back(True)
        End If
    End Sub

    ''' <summary>
    ''' Loads cover.jpg from the recipe folder named by source and centres it, at its original size,
    ''' on a transparent square canvas as wide as its longer side.
    ''' </summary>
    Function Resize_image(ByRef source As String, ByVal intPercent As Integer) As Image
        Dim OriginalImage As Image
        OriginalImage = Image.FromFile(FCB.current_library_path & "\" & source & "\cover.jpg")
        ' The square's side is the longer dimension, so the image fits on both axes.
        Dim side As Integer = Math.Max(OriginalImage.Width, OriginalImage.Height)
        Dim bmp As New Bitmap(side, side)
        Dim graph As Graphics = Graphics.FromImage(bmp)

        ' Half sizes are taken with Int, so odd sizes truncate. The image may sit one pixel off
        ' the exact centre.
        Dim ScaleWidth As Integer = Int(OriginalImage.Width / 2)
        Dim ScaleHeight As Integer = Int(OriginalImage.Height / 2)

        side = Int(side / 2)
        graph.InterpolationMode = Drawing2D.InterpolationMode.Low
        'Erases the original image and fills the canvas with the selected 
        'color this helps keep transparency from turning into black. 
        'if you don't do this transparent areas of gifs can become black  
        graph.Clear(Color.Transparent)
        ' A 200 x 100 image gives a 200 x 200 canvas and half sizes of 100 and 50, with side
        ' halved to 100. It is drawn at (0, 50), leaving transparent bands of 50 px above and
        ' below.
        graph.DrawImage(OriginalImage, side - ScaleWidth, side - ScaleHeight, OriginalImage.Width, OriginalImage.Height)
        graph.Dispose()
        ' The graphics and the loaded original are disposed here, so the cover file is released.
        ' The caller owns the returned bitmap.
        OriginalImage.Dispose()

        Return bmp

    End Function

End Module
