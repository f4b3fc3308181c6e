' Runs the main cookbook window. On load it restores settings and the category list from the
' config file, applies the colour theme and starts filtering on the first fixed category; on close
' it writes the same settings back. A single click on a recipe fills the shared selected_recipe
' from that recipe's text file and refreshes the toolbar icons. A double click renders the recipe
' as HTML in MainWebBrowser and switches the toolbar to page view through go_back(False). The
' favourite, meal and done toggles write single key entries back into the recipe file through
' save_config, and update_collection_mode_gui keeps collection_mode and regular_mode opposite
' while swapping toolbar items.
Imports System.ComponentModel
Imports System.IO

Public Class FCB

    ' Atributes ---------------------------------------------------------------

    ' Declaration <editor-fold>
    ' <editor-fold desc="Constant attributes">
    Public Const program_version As String = "V1.5.2"
    ''' <summary>
    ''' FormClosed passes save_config a key that ends in "=" plus a value for this file, one setting
    ''' per call, and the category list is saved into the same file.
    ''' </summary>
    Public Const config_file_name As String = "config.dll"
    ''' <summary>
    ''' switch_language2 reads this file as lines and treats the text before the first "=" on a line
    ''' as that line's key.
    ''' </summary>
    Public Const languages_file_name As String = "langs.dll"
    Public Const page_layout_file_name As String = "layout.html"

    ' <editor-fold desc="global settings">
    Public image_types() As String = {".jpg", ".png", "jpeg", ".bmp", ".gif"}
    ''' <summary>
    ''' Holds one of lang1 to lang4, as set by the four language buttons, and is saved on close.
    ''' </summary>
    Public global_language As String = "lang1"
    ''' <summary>
    ''' Holds White, Dark, Warm or Cold as set by the colour buttons; change_color_theme_by_name
    ''' applies the White colours for any other value.
    ''' </summary>
    Public theme_colors As String = "White"
    ''' <summary>
    ''' Holds Matrix, Tile or List, set by the view buttons just before check_view runs;
    ''' update_collection_mode_gui also calls check_view to bring this view back.
    ''' </summary>
    Public view_list As String = "Tile"
    Public total_recipes_count As Integer = 0
    ''' <summary>
    ''' Each recipe lives in a subfolder named after it that holds name.txt, so recipe paths below
    ''' are built as library\name\name.txt. The relative default resolves against the working
    ''' directory.
    ''' </summary>
    Public current_library_path As String = "Recipes"
    ''' <summary>
    ''' CStr of an enum gives its numeric text, so this starts as "0" for Normal, the same form
    ''' FormClosed saves with CStr(Me.WindowState).
    ''' </summary>
    Public window_state As String = CStr(FormWindowState.Normal)
    ''' <summary>
    ''' Kept as text like the other config values; FormClosed saves the live Me.Width and Me.Height,
    ''' not these fields.
    ''' </summary>
    Public window_width As String = "620"
    Public window_height As String = "460"

    Public recipes_added As String = "Recipes found"
    Public dir_lbl_text As String = "Dir"

    ' </editor-fold default>
    ' <editor-fold desc="Recipe list attributes">
    Public Add_category_box_defalt As String = "Add..."
    Public categories As New List(Of String)({"All"})
    ' </editor-fold>
    ' <editor-fold desc="Recipe settings">
    Public selected_recipe As New Recipe("")
    ''' <summary>
    ''' Maps a recipe name to the prepared count set by done_tool_btn_Click. A name present here
    ''' makes the double click show the done_yes icon and stops Done from counting that recipe
    ''' again.
    ''' </summary>
    Public recipes_IsDone As New Dictionary(Of String, Integer)
    ' </editor-fold>
    ' <editor-fold desc="Atributes for modes">
    Public new_mode As String = "new"
    ''' <summary>
    ''' collection_mode and regular_mode are always set to opposite values together in
    ''' update_collection_mode_gui.
    ''' </summary>
    Public collection_mode As Boolean = False
    ''' <summary>
    ''' The field has no As clause, so it is typed Object and its add and clear calls are
    ''' late-bound.
    ''' </summary>
    Public collection_list = New List(Of String)
    Public regular_mode As Boolean = True
    ''' <summary>
    ''' Holds "all" or "part", toggled by search_type_tool_btn, and is passed to search as the match
    ''' rule.
    ''' </summary>
    Public search_type As String = "all"
    ' </editor-fold>

    ' <editor-fold desc="Languages">
    Public collection_mode_start_txt As String = "Start collection mode"
    Public collection_mode_end_txt As String = "End collection mode"

    Public favorites_mode_add_txt As String = "Add to Favorites"
    Public favorites_mode_remov_txt As String = "Remove from Favorites"

    Public search_mode_one_txt As String = "At least one word included"
    Public search_mode_all_txt As String = "All words must be included"

    Public meal_mode_add_txt As String = "Add to meal"
    Public meal_mode_remove_txt As String = "Remove from meal"

    Public delete_verify_massage As String = "Are you sure you want to delete "

    Public header_level As String = "Level"
    Public header_servings As String = "Servings"
    Public header_prep As String = "Preparation"
    Public header_cook As String = "Cook"
    Public header_total As String = "Total"
    Public header_prepared As String = "Prepared"
    Public header_lastmade As String = "Last made"
    Public header_ingredients As String = "Ingredients"
    Public header_directions As String = "Directions"
    Public header_equipment As String = "Equipment"
    Public header_nutrition As String = "Nutrition"
    Public header_notes As String = "Notes"

    ' </editor-fold>
    ' </editor-fold>
    Public bgcolor As String = "white"

    ' Functionles
    ' <editor-fold desc="Drag & Drop">
    Private Sub FCB_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only file drops get the Copy effect. For any other data the effect stays None, so
        ' DragDrop does not fire.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub FCB_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Dropped items arrive as an array of paths. Plain files are ignored, and when several
        ' folders are dropped the last one wins. load_library runs even if no folder was dropped,
        ' which reloads the current path.
        Dim aFile() As String = e.Data.GetData(DataFormats.FileDrop)
        For Each s As String In aFile
            If System.IO.Directory.Exists(s) Then
                current_library_path = s
            End If
        Next
        load_library()
    End Sub
    ' </editor-fold>

    ' <editor-fold desc="Form events">
    ' Window load and closing
    Private Sub FCB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cookbook_symbol
        Me.CenterToScreen()
        Text = "Friendly Cook Book " & program_version
        ' load_configs must run first because the theme, the view and the library path below come
        ' from the config file.
        load_configs(config_file_name)
        change_color_theme_by_name(theme_colors)
        load_category_list(config_file_name)
        ' Selecting index 0 raises SelectedIndexChanged, so the first fixed category is filtered
        ' as the program starts.
        fixed_category_list.SelectedIndex = 0
        ' Setting -1 clears the user list; its SelectedIndexChanged handler skips filtering
        ' because SelectedItem is then Nothing.
        Category_list.SelectedIndex = -1
        catrgorie_filter(fixed_category_list.SelectedItem)

    End Sub
    Private Sub FCB_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Each setting is written with its own save_config call on the config file.
        save_config("global_language=", global_language, config_file_name)
        save_config("theme_colors=", theme_colors, config_file_name)
        save_config("view_list=", view_list, config_file_name)
        save_config("current_library_path=", current_library_path, config_file_name)
        save_config("WindowState=", CStr(Me.WindowState), config_file_name)
        save_config("window_width=", CStr(Me.Width), config_file_name)
        save_config("window_height=", CStr(Me.Height), config_file_name)
        ' Categories typed into Category_list during the session are saved here, not when they are
        ' added.
        save_category_list(config_file_name)
    End Sub
    ' </editor-fold>

    ' <editor-fold desc="Size_Changed">
    Private Sub FCB_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged, Me.ClientSizeChanged
        ' Layout is recomputed from the window size on every resize. For a 620x460 window the
        ' horizontal line runs from x=12 to 598, the vertical line reaches y=390, and Panel1
        ' becomes 473x328.
        line_horizontal.X1 = 12
        line_horizontal.X2 = Me.Width - 22
        line_vertical.Y2 = Me.Height - 70
        ' In right-to-left layout the vertical divider sits 145 px from the right edge (x=475 at
        ' width 620) and the category line runs from 590 to 490. The picture box is placed 172 px
        ' in from Panel1's right edge.
        If Me.RightToLeft = Windows.Forms.RightToLeft.Yes Then
            line_vertical.X1 = Me.Width - 145
            line_vertical.X2 = Me.Width - 145
            line_categories.X1 = Me.Width - 30
            line_categories.X2 = Me.Width - 130
            page_picture_box.Location = New System.Drawing.Point(Panel1.Width - 172, page_picture_box.Location.Y)
        Else
            page_picture_box.Location = New System.Drawing.Point(11, 6)
        End If

        size_lbl.Text = "( " & Me.Width & "," & Me.Height & " )"


        Panel1.Width = Me.Width - 147
        Panel1.Height = Me.Height - 132
        tool_panel.Width = Me.Width - 147
        ' Centres the separator in Panel1. "/" yields a Double that is rounded when the Point is
        ' built: for a 473 px panel and a 40 px picture, 236.5 - 20 = 216.5, which banker's
        ' rounding turns into 216.
        seperator_pic.Location = New System.Drawing.Point((Panel1.Width / 2) - (seperator_pic.Width / 2), seperator_pic.Location.Y)
        ' Keeps the browser 20 px narrower than Panel1.
        MainWebBrowser.Width = Panel1.Width - 20
    End Sub
    ' </editor-fold>

    ' <editor-fold desc="Top menu Event handlers">

    ' <editor-fold desc="File">
    Private Sub Change_Directory_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Directory_btn.Click
        ' The library is always reloaded from current_library_path after the folder choice.
        select_library()
        load_library()
    End Sub

    Private Sub Import_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import_btn.Click
    End Sub

    Private Sub Export_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Export_btn.Click
    End Sub

    Private Sub RestartProgram_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartProgram_btn.Click
        ' Closing first saves the settings in FormClosed, which Mono's Application.Restart skips.
        Me.Close()
        Application.Restart()
    End Sub

    Private Sub Exit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_btn.Click
        Me.Close()
    End Sub

    ' </editor-fold>

    ' <editor-fold desc="Languanges">
    Private Sub lang1_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lang1_btn.Click
        ' Every language button follows the same steps. It sets global_language, reloads the texts
        ' with switch_language, then checks only itself, so the four buttons behave as a radio
        ' group.
        global_language = "lang1"
        switch_language()
        lang1_btn.Checked = True
        lang2_btn.Checked = False
        lang3_btn.Checked = False
        lang4_btn.Checked = False

    End Sub

    Private Sub lang2_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lang2_btn.Click
        global_language = "lang2"
        switch_language()
        lang1_btn.Checked = False
        lang2_btn.Checked = True
        lang3_btn.Checked = False
        lang4_btn.Checked = False
    End Sub

    Private Sub lang3_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lang3_btn.Click
        global_language = "lang3"
        switch_language()
        lang1_btn.Checked = False
        lang2_btn.Checked = False
        lang3_btn.Checked = True
        lang4_btn.Checked = False
    End Sub

    Private Sub lang4_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lang4_btn.Click
        global_language = "lang4"
        switch_language()
        lang1_btn.Checked = False
        lang2_btn.Checked = False
        lang3_btn.Checked = False
        lang4_btn.Checked = True
    End Sub
    ' <editor-fold desc="Languanges code"> 
    Sub switch_language2()
        Dim fileReader As String = ""
        Dim lines() As String
        Dim key As String
        ' read_file's Boolean result decides whether the file is read at all; the lines are then
        ' read again with ReadAllLines.
        If read_file(fileReader, languages_file_name) Then
            lines = System.IO.File.ReadAllLines(languages_file_name)
            key = ""

            For Each line In lines
                ' Only lines that contain "=" set key, to the text before the first "=", so a line
                ' "title=Cook" gives "title". Each such line replaces the key from the line
                ' before.
                If InStr(line, "=", CompareMethod.Text) > 0 Then
                    key = line.Substring(0, line.IndexOf("="))
                End If
            Next

        End If
    End Sub
    ' </editor-fold>
    ' </editor-fold>

    ' <editor-fold desc="Views">
    Private Sub Matrix_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Matrix_btn.Click
        ' All three view buttons set view_list and let check_view apply it to the list.
        view_list = "Matrix"
        check_view()
    End Sub

    Private Sub Tile_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tile_btn.Click
        view_list = "Tile"
        check_view()
    End Sub

    Private Sub List_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_btn.Click
        view_list = "List"
        check_view()
    End Sub
    ' </editor-fold>

    ' <editor-fold desc="Colors">
    Private Sub change_color_theme(ByVal bg As Color, ByVal lines As Color, ByVal status As Color)
        ' Gives the form and its list and text boxes one background, the status strip its own
        ' colour, and the three divider lines the line colour.
        Me.BackColor = bg
        Recipes_list.BackColor = bg
        Category_list.BackColor = bg
        fixed_category_list.BackColor = bg
        Add_category_box.BackColor = bg
        search_tool_tbox.BackColor = bg
        StatusStrip.BackColor = status
        line_vertical.BorderColor = lines
        line_horizontal.BorderColor = lines
        line_categories.BorderColor = lines

    End Sub
    Sub change_color_theme_by_name(ByVal theme As String)
        ' Each theme sets bgcolor to a colour name that matches its background and applies
        ' matching colours to new_recipe_form through that form's own change_color_theme. Case
        ' Else applies the White colours but leaves bgcolor as it was.
        Select Case theme
            Case "White"
                bgcolor = "White"
                change_color_theme(Color.White, Color.Silver, Color.WhiteSmoke)
                new_recipe_form.change_color_theme(Color.White, Color.White, Color.Gainsboro)
            Case "Dark"
                bgcolor = "DimGray"
                ' FromArgb(30, 30, 30, 30) has an alpha of 30 out of 255, so the Dark status strip
                ' is a mostly transparent near-black.
                change_color_theme(Color.DimGray, Color.Gray, Color.FromArgb(30, 30, 30, 30))
                new_recipe_form.change_color_theme(Color.DimGray, Color.DarkGray, Color.DimGray)
            Case "Warm"
                bgcolor = "Cornsilk"
                change_color_theme(Color.Cornsilk, Color.Silver, Color.Wheat)
                new_recipe_form.change_color_theme(Color.Cornsilk, Color.Cornsilk, Color.Gainsboro)
            Case "Cold"
                bgcolor = "AliceBlue"
                change_color_theme(Color.AliceBlue, Color.Silver, Color.LightSteelBlue)
                new_recipe_form.change_color_theme(Color.AliceBlue, Color.AliceBlue, Color.Gainsboro)
            Case Else
                change_color_theme(Color.White, Color.Silver, Color.WhiteSmoke)
                new_recipe_form.change_color_theme(Color.White, Color.White, Color.Gainsboro)
        End Select
    End Sub

    Private Sub Color_White_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color_White_btn.Click
        ' theme_colors is set before the theme is applied so that FormClosed saves the choice. The
        ' four colour buttons check only themselves, like a radio group.
        theme_colors = "White"
        Color_White_btn.Checked = True
        Color_Dark_btn.Checked = False
        Color_Warm_btn.Checked = False
        Color_Cold_btn.Checked = False
        change_color_theme_by_name(theme_colors)

    End Sub

    Private Sub Color_Dark_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color_Dark_btn.Click
        theme_colors = "Dark"
        Color_White_btn.Checked = False
        Color_Dark_btn.Checked = True
        Color_Warm_btn.Checked = False
        Color_Cold_btn.Checked = False
        change_color_theme_by_name(theme_colors)

    End Sub

    Private Sub Color_Warm_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color_Warm_btn.Click
        theme_colors = "Warm"
        Color_White_btn.Checked = False
        Color_Dark_btn.Checked = False
        Color_Warm_btn.Checked = True
        Color_Cold_btn.Checked = False
        change_color_theme_by_name(theme_colors)
    End Sub

    Private Sub Color_Cold_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color_Cold_btn.Click
        theme_colors = "Cold"
        Color_White_btn.Checked = False
        Color_Dark_btn.Checked = False
        Color_Warm_btn.Checked = False
        Color_Cold_btn.Checked = True
        change_color_theme_by_name(theme_colors)
    End Sub
    ' </editor-fold>

    ' <editor-fold desc="Tools">
    Private Sub UnitCalculator_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitCalculator_btn.Click
    End Sub
    ' </editor-fold>

    ' <editor-fold desc="Help">
    Private Sub About_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles About_btn.Click
        About_Form.Show()
    End Sub

    Private Sub HowToUse_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToUse_btn.Click
    End Sub
    ' </editor-fold>
    ' </editor-fold>

    ' <editor-fold desc="Recipe list">
    ' <editor-fold desc="Add_category_box">
    Private add_btn_first_click As Boolean = True
    ''' <summary>
    ''' add_btn_first_click is True while the box shows the grey placeholder. The first focus clears
    ''' it and switches to black text; losing focus with an empty box sets the flag again and
    ''' restores the placeholder.
    ''' </summary>
    Private Sub Add_category_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Add_category_box.GotFocus
        If add_btn_first_click = True Then
            add_btn_first_click = False
            Add_category_box.Text = ""
            Add_category_box.ForeColor = Color.Black
        End If

    End Sub

    Private Sub Add_category_box_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Add_category_box.LostFocus
        If Add_category_box.Text = "" Then
            add_btn_first_click = True
            Add_category_box.ForeColor = Color.LightGray
            Add_category_box.Text = Add_category_box_defalt
        End If

    End Sub

    ''' <summary>
    ''' ControlChars.Cr is Enter. The box has focus while typing, so GotFocus has already
    ''' removed the placeholder.
    ''' </summary>
    Private Sub Add_category_box_KeyPress(ByVal sender As System.Object, ByVal e As KeyPressEventArgs) Handles Add_category_box.KeyPress
        ' Names are not checked for duplicates, so the same category can be added twice.
        If e.KeyChar = ControlChars.Cr And (Add_category_box.Text <> "") Then
            Category_list.Items.Add(Add_category_box.Text)
            Add_category_box.Text = ""
        End If
    End Sub

    Private Sub insert_pic_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insert_pic_btn.Click
        ' The button can be clicked while the box still shows the placeholder, so it compares the
        ' text with Add_category_box_defalt as well as with empty.
        If Add_category_box.Text <> Add_category_box_defalt And Add_category_box.Text <> "" Then
            Category_list.Items.Add(Add_category_box.Text)
            Add_category_box.Text = ""
        End If
    End Sub
    ' </editor-fold>
    ' </editor-fold>

    ' <editor-fold desc="Mode view manipulation">

    Private Sub fixed_category_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fixed_category_list.SelectedIndexChanged
        ' The two lists act as one selection, so choosing in one clears the other. Clearing the
        ' other raises its SelectedIndexChanged, which returns early because its SelectedItem is
        ' Nothing, so only one filter runs.
        If Not fixed_category_list.SelectedItem = Nothing Then
            Category_list.SelectedItem = Nothing
            catrgorie_filter(fixed_category_list.SelectedItem)
        End If
    End Sub

    Private Sub Category_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Category_list.SelectedIndexChanged
        If Not Category_list.SelectedItem = Nothing Then
            fixed_category_list.SelectedItem = Nothing
            catrgorie_filter(Category_list.SelectedItem)
        End If
    End Sub

    ' <editor-fold desc="Category_list">

    Private Sub Recipes_list_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Recipes_list.MouseDoubleClick
        ' Double clicks are ignored in collection mode. The name check uses selected_recipe, which
        ' the Click handler fills from the same focused item.
        If regular_mode Then
            If recipes_IsDone.ContainsKey(selected_recipe.name) Then
                done_tool_btn.Image = My.Resources.done_yes_32
            Else
                done_tool_btn.Image = My.Resources.done_no_32
            End If
            ' Switches the toolbar to page view before the HTML is shown. The browser is sized to
            ' the page content, and Panel1's scroll is reset to 0 so the page opens at the top.
            go_back(False)
            Dim html As String = fill_recipe_page(Recipes_list.FocusedItem.Text)
            MainWebBrowser.Height = culc_browser_height(html)
            make_html_file_and_show(html)
            Panel1.VerticalScroll.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Each toggle picks its icon and tooltip from the recipe's flag and copies the tooltip into
    ''' the matching context-menu caption. For example, in_favorite True shows the remove icon and
    ''' favorites_mode_remov_txt in both places.
    ''' </summary>
    Sub update_gui_by_recipe(ByVal sr As Recipe)
        selected_recipe_lbl.Text = "--> " & sr.name
        If sr.in_favorite Then
            add_to_favorites_tool_btn.Image = My.Resources.favorite_remove_colored_32
        Else
            add_to_favorites_tool_btn.Image = My.Resources.favorite_add_colored_32
        End If
        add_to_favorites_tool_btn.ToolTipText = If(sr.in_favorite, favorites_mode_remov_txt, favorites_mode_add_txt)
        add_to_favorites_menu_btn.Text = add_to_favorites_tool_btn.ToolTipText
        If sr.in_meal Then
            meal_add_tool_btn.Image = My.Resources.meal_remove_colored_32
        Else
            meal_add_tool_btn.Image = My.Resources.meal_add_colored_32
        End If
        meal_add_tool_btn.ToolTipText = If(sr.in_meal, meal_mode_remove_txt, meal_mode_add_txt)
        add_to_meal_menu_btn.Text = meal_add_tool_btn.ToolTipText
    End Sub

    Private Sub Recipes_list_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recipes_list.Click
        Dim recipe_text As String = ""
        Try
            ' Overwrites the single shared selected_recipe with the focused item. get_info gets a
            ' default first ("0", or "-" for the date), used for keys the file lacks. If read_file
            ' fails, only the name and image change and the flags keep their earlier values. Any
            ' exception is shown in full in a message box.
            selected_recipe.name = Recipes_list.FocusedItem.Text
            add_any_pictue_recipe(selected_recipe.name, selected_recipe.img)
            If read_file(recipe_text, current_library_path & "\" & selected_recipe.name & "\" & selected_recipe.name & ".txt") Then
                selected_recipe.in_favorite = get_info("0", recipe_text, "favorite=")
                selected_recipe.in_meal = get_info("0", recipe_text, "meal=")
                selected_recipe.in_collection = get_info("0", recipe_text, "collection=")
                selected_recipe.prepared_count = get_info("0", recipe_text, "prepared_count=")
                selected_recipe.last_prep_date = get_info("-", recipe_text, "last_done_date=")
            End If
            update_gui_by_recipe(selected_recipe)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ' </editor-fold>

    ' <editor-fold desc="Category_list_Menu - ContextMenu">

    ' Right_click menu of Recipes_list
    Private Sub add_to_collection_menu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_to_collection_menu_btn.Click
        ' Appends without a duplicate check; save_collection_tool_btn later replaces the whole
        ' list with the checked items.
        collection_list.add(selected_recipe.name)
    End Sub

    Private Sub add_to_favorites_menu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_to_favorites_menu_btn.Click
        ' Flips the flag in memory, writes it under "favorite=" in the recipe's own text file,
        ' then refreshes icons and captions. The toolbar button does the same.
        selected_recipe.in_favorite = Not selected_recipe.in_favorite
        save_config("favorite=", selected_recipe.in_favorite, current_library_path & "\" & selected_recipe.name & "\" & selected_recipe.name & ".txt")
        update_gui_by_recipe(selected_recipe)
    End Sub

    Private Sub add_to_meal_menu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_to_meal_menu_btn.Click
        ' Works the same way as the favourite toggle, but with the "meal=" key.
        selected_recipe.in_meal = Not selected_recipe.in_meal
        save_config("meal=", selected_recipe.in_meal, current_library_path & "\" & selected_recipe.name & "\" & selected_recipe.name & ".txt")
        update_gui_by_recipe(selected_recipe)
    End Sub

    Private Sub edit_recipe_menu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edit_recipe_menu_btn.Click
        new_mode = "edit"
        new_recipe_form.Show()
    End Sub

    Private Sub delete_recipe_menu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_recipe_menu_btn.Click
        ' Deletes the recipe's whole folder under the library. Unlike the toolbar button, there is
        ' no check that a list item is selected.
        delete_item(current_library_path & "\" & selected_recipe.name)
    End Sub

    ' Right_click menu of Category_list
    Private Sub Category_list_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Category_list.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click first selects the item under the cursor, so rename and delete act on
            ' it. IndexFromPoint returns -1 over empty space, and then no menu opens.
            Category_list.SelectedIndex = Category_list.IndexFromPoint(e.X, e.Y)
            If Not Category_list.SelectedIndex = -1 Then
                Category_list_Menu.Show(MousePosition)
            End If
        End If
    End Sub

    Private Sub rename_categorie_item_menu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rename_categorie_item_menu_btn.Click
        Dim StartPosition As Point = System.Windows.Forms.Cursor.Position
        Try
            ' Centres Rename_box on the cursor using integer halves. A 200x30 box at cursor
            ' (500,300) is placed at (400,285).
            StartPosition.Offset(-Rename_box.Width \ 2, -Rename_box.Height \ 2)
            Rename_box.Location = StartPosition
            Rename_box.Show()
        Catch ex As Exception
            MsgBox("Input Error")
        End Try

    End Sub

    Private Sub delete_categoie_item_menu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_categoie_item_menu_btn.Click
        ' The guard skips removal when nothing is selected, because RemoveAt(-1) would throw.
        If Category_list.SelectedIndex <> -1 Then
            Category_list.Items.RemoveAt(Category_list.SelectedIndex)
        End If
    End Sub


    ' </editor-fold>
    ' </editor-fold>

    ' <editor-fold desc="Tool_btn">

    ' <editor-fold desc="Design mode">


    Private Sub new_window_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_window_tool_btn.Click
        ' Each new window loads its page from the one file "temp recipe\temp.html" under the
        ' working directory. False overwrites that file, and the writer is closed before Navigate
        ' so the file is complete. The browser height is set from the HTML before loading.
        Dim newwin As New New_window_recipe
        newwin.Show()
        Dim html As String = fill_recipe_page(selected_recipe.name)
        newwin.nw_resipe_html_wb.Height = culc_browser_height(html)
        Dim file As System.IO.StreamWriter
        file = My.Computer.FileSystem.OpenTextFileWriter("temp recipe\temp.html", False)
        file.Write(html)
        file.Close()
        newwin.nw_resipe_html_wb.Navigate(My.Computer.FileSystem.CurrentDirectory & "\temp recipe\temp.html")

    End Sub

    Private Sub edit_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edit_tool_btn.Click
        new_mode = "edit"
        new_recipe_form.Show()
    End Sub

    Private Sub delete_recipe_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_recipe_tool_btn.Click
        ' Deletes only while Recipes_list has a selection and uses the name set by the last Click.
        If Recipes_list.SelectedIndices.Count <> 0 Then
            Dim item_path As String = current_library_path & "\" & selected_recipe.name
            delete_item(item_path)
        End If
    End Sub

    Private Sub done_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles done_tool_btn.Click
        ' The new count is the number shown on the page plus one, so "3" gives 4; text that is not
        ' a number makes CType throw. A recipe already in recipes_IsDone is not counted again.
        Dim num As Integer = CType(page_prepared_num_lbl.Text, Integer) + 1
        If Not recipes_IsDone.ContainsKey(selected_recipe.name) Then
            recipes_IsDone.Add(selected_recipe.name, num)
            done_tool_btn.Image = My.Resources.done_yes_32
            page_prepared_num_lbl.Text = num
            save_config("prepared_count=", num, current_library_path & "\" & selected_recipe.name & "\" & selected_recipe.name & ".txt")
            ' The date is saved as day/month/year without zero padding.
            save_config("last_done_date=", Now.Day & "/" & Now.Month & "/" & Now.Year, current_library_path & "\" & selected_recipe.name & "\" & selected_recipe.name & ".txt")
            Dim html As String = fill_recipe_page(selected_recipe.name)
            ' The page is rendered again with the cover placeholder removed, and every "separator"
            ' in the HTML is replaced with a full path under "temp recipe".
            html = html.Replace("{img cover}", "")
            html = html.Replace("separator", My.Computer.FileSystem.CurrentDirectory & "\temp recipe\separator")
            MainWebBrowser.Height = culc_browser_height(html)
            make_html_file_and_show(html)
        End If
    End Sub
    Private Sub new_recipe_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_recipe_tool_btn.Click
        new_mode = "new"
        new_recipe_form.Show()

    End Sub

    ' </editor-fold>

    ' <editor-fold desc="File handle mode - Toolbar">

    Private Sub add_to_favorites_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_to_favorites_tool_btn.Click
        selected_recipe.in_favorite = Not selected_recipe.in_favorite
        save_config("favorite=", selected_recipe.in_favorite, current_library_path & "\" & selected_recipe.name & "\" & selected_recipe.name & ".txt")
        update_gui_by_recipe(selected_recipe)
    End Sub

    Private Sub meal_add_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meal_add_tool_btn.Click
        selected_recipe.in_meal = Not selected_recipe.in_meal
        save_config("meal=", selected_recipe.in_meal, current_library_path & "\" & selected_recipe.name & "\" & selected_recipe.name & ".txt")
        update_gui_by_recipe(selected_recipe)
    End Sub

    Sub update_collection_mode_gui(ByVal b As Boolean)
        ' b is the current collection_mode when the button calls this, so the call toggles the
        ' mode. With b False, check boxes and multi-select turn on, the collection tools appear
        ' and the edit, search and favourite tools hide; with b True all of this is reversed and
        ' check_view restores view_list.
        collection_mode = Not b
        ' The list has no check boxes in Tile view, so collection mode shows it as Matrix, and
        ' leaving collection mode brings back the chosen view.
        If Not b And Recipes_list.View = View.Tile Then Recipes_list.View = View.LargeIcon
        Recipes_list.CheckBoxes = Not b
        If b Then check_view()
        Recipes_list.MultiSelect = Not b
        save_collection_tool_btn.Visible = Not b
        TSL10.Visible = Not b
        clear_collection_tool_btn.Visible = Not b
        TSL11.Visible = Not b
        TSL2.Visible = b
        edit_tool_btn.Visible = b
        TSL4.Visible = b
        delete_recipe_tool_btn.Visible = b
        TSL6.Visible = b
        new_recipe_tool_btn.Visible = b
        TSL7.Visible = b
        add_to_favorites_tool_btn.Visible = b
        TSL8.Visible = b
        meal_add_tool_btn.Visible = b
        search_tool_btn.Visible = b
        search_tool_tbox.Visible = b
        search_type_tool_btn.Visible = b
        TSL003.Visible = b

        regular_mode = b
    End Sub

    Private Sub collection_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles collection_tool_btn.Click
        ' Icon and tooltip are chosen from the mode before the toggle. Entering collection mode
        ' shows the opened icon and the text for ending it.
        collection_tool_btn.Image = If(collection_mode, My.Resources.collection_closed_stack_colored, My.Resources.collection_opened_colored_32)
        collection_tool_btn.ToolTipText = If(collection_mode, collection_mode_start_txt, collection_mode_end_txt)
        update_collection_mode_gui(collection_mode)
    End Sub

    Private Sub save_collection_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_collection_tool_btn.Click
        ' Replaces the collection with the text of the checked items instead of adding to it.
        collection_list.clear()
        For Each i In Recipes_list.CheckedItems
            collection_list.add(i.text)
        Next
    End Sub

    Private Sub clear_collection_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clear_collection_tool_btn.Click
        ' Cancel, or closing the box, leaves the list unchanged.
        Dim reply = MsgBox("clear all collection?", MsgBoxStyle.OkCancel)
        If reply = MsgBoxResult.Ok Then
            collection_list.clear()
        End If
    End Sub

    Private Sub search_type_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles search_type_tool_btn.Click
        ' Toggles between "all" and "part"; the icon and tooltip then describe the new rule.
        If search_type = "all" Then
            search_type = "part"
            search_type_tool_btn.Image = My.Resources.include_some_colored_32
            search_type_tool_btn.ToolTipText = search_mode_one_txt
        Else
            search_type = "all"
            search_type_tool_btn.Image = My.Resources.include_all_colored_32
            search_type_tool_btn.ToolTipText = search_mode_all_txt
        End If

    End Sub
    Private Sub search_tool_tbox_KeyPress(ByVal sender As System.Object, ByVal e As KeyPressEventArgs) Handles search_tool_tbox.KeyPress
        ' Enter searches only when the text is not empty, but the search button searches even when
        ' it is.
        If e.KeyChar = ControlChars.Cr And (search_tool_tbox.Text <> "") Then
            search(search_tool_tbox.Text, search_type)
        End If
    End Sub

    Private Sub search_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles search_tool_btn.Click
        search(search_tool_tbox.Text, search_type)
    End Sub

    Private Sub back_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles back_tool_btn.Click
        go_back(True)
    End Sub

    ''' <summary>
    ''' b True shows the recipe list with the search, new and collection tools, and hides Panel1 and
    ''' the page tools (new window, print, done). b False shows the recipe page view. Both calls set
    ''' every listed item, so either view can follow either.
    ''' </summary>
    Sub go_back(ByVal b As Boolean)
        Panel1.Visible = Not b
        back_tool_btn.Visible = Not b

        TSL001.Visible = b
        search_tool_btn.Visible = b
        TSL002.Visible = b
        search_tool_tbox.Visible = b
        TSL003.Visible = b
        search_type_tool_btn.Visible = b

        TSL1.Visible = Not b
        new_window_tool_btn.Visible = Not b
        TSL3.Visible = Not b
        print_tool_btn.Visible = Not b
        TSL5.Visible = Not b
        done_tool_btn.Visible = Not b

        TSL6.Visible = b
        new_recipe_tool_btn.Visible = b
        TSL9.Visible = b
        collection_tool_btn.Visible = b

        Recipes_list.Visible = b
    End Sub
    ' </editor-fold>

    ' <editor-fold desc="Menus">

    ' <editor-fold desc="Test">
    Private Sub test_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles test_btn.Click
        System.Diagnostics.Process.Start("NOTEPAD++.EXE", "E:\A.doc")

    End Sub

    Private Sub test2_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles test2_btn.Click

    End Sub

    Private Sub watch_collection_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles watch_collection_btn.Click
        Dim s_collection As String = ""
        ' Shows the collection's names in one message box, each followed by vbCr.
        For Each item In collection_list
            s_collection += item & vbCr
        Next
        MsgBox(s_collection)
    End Sub

    Private Sub ShowDoneStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDoneStatusToolStripMenuItem.Click
        Dim s As String = ""
        ' Shows every recipes_IsDone entry, with the name and count it holds.
        For Each item In recipes_IsDone
            s &= "Key: " & item.Key & " --> Done: " & item.Value & vbNewLine
        Next
        MsgBox(s)
    End Sub

    Private Sub options_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles options_btn.Click
        Options_form.Show()
    End Sub

    Private Sub page_picture_box_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles page_picture_box.Click
        ' Opens the image preview form for the page picture.
        img_preview.Show()
    End Sub
    ' </editor-fold>


    Private Sub print_tool_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_tool_btn.Click
        ' Uses the WebBrowser's own print preview of the page shown in MainWebBrowser.
        MainWebBrowser.ShowPrintPreviewDialog()
    End Sub

    ' </editor-fold>
    ' </editor-fold>

End Class
