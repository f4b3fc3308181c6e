<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCB
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FCB))
        Me.Top_menu = New System.Windows.Forms.MenuStrip()
        Me.File_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Change_Directory_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Import_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Export_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RestartProgram_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Exit_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.View_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Language_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.lang1_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.lang2_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.lang3_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.lang4_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Matrix_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tile_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.List_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Colors_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Color_White_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Color_Dark_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Color_Warm_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Color_Cold_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnitCalculator_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDoneStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.watch_collection_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Test3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.options_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.About_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToUse_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.test_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.test2_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.fixed_category_list = New System.Windows.Forms.ListBox()
        Me.insert_pic_btn = New System.Windows.Forms.PictureBox()
        Me.Add_category_box = New System.Windows.Forms.TextBox()
        Me.Categories_lbl = New System.Windows.Forms.Label()
        Me.Category_list = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.page_prepared_num_lbl = New System.Windows.Forms.Label()
        Me.seperator_pic = New System.Windows.Forms.PictureBox()
        Me.page_picture_box = New System.Windows.Forms.PictureBox()
        Me.MainWebBrowser = New System.Windows.Forms.WebBrowser()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.line_horizontal = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.line_vertical = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.line_categories = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.dir_lbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TS_lbl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Recipes_count_lbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.selected_recipe_lbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.size_lbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tool_panel = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSL1 = New System.Windows.Forms.ToolStripLabel()
        Me.new_window_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL2 = New System.Windows.Forms.ToolStripLabel()
        Me.edit_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL3 = New System.Windows.Forms.ToolStripLabel()
        Me.print_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL4 = New System.Windows.Forms.ToolStripLabel()
        Me.delete_recipe_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL5 = New System.Windows.Forms.ToolStripLabel()
        Me.done_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL6 = New System.Windows.Forms.ToolStripLabel()
        Me.new_recipe_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL7 = New System.Windows.Forms.ToolStripLabel()
        Me.add_to_favorites_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL8 = New System.Windows.Forms.ToolStripLabel()
        Me.meal_add_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL9 = New System.Windows.Forms.ToolStripLabel()
        Me.collection_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL10 = New System.Windows.Forms.ToolStripLabel()
        Me.save_collection_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL11 = New System.Windows.Forms.ToolStripLabel()
        Me.clear_collection_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.back_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL003 = New System.Windows.Forms.ToolStripLabel()
        Me.search_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.TSL002 = New System.Windows.Forms.ToolStripLabel()
        Me.search_tool_tbox = New System.Windows.Forms.ToolStripTextBox()
        Me.TSL001 = New System.Windows.Forms.ToolStripLabel()
        Me.search_type_tool_btn = New System.Windows.Forms.ToolStripButton()
        Me.Recipes_list_Menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.add_to_collection_menu_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.add_to_favorites_menu_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.add_to_meal_menu_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.edit_recipe_menu_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.delete_recipe_menu_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Category_list_Menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.delete_categoie_item_menu_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.rename_categorie_item_menu_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.Recipes_list = New System.Windows.Forms.ListView()
        Me.Top_menu.SuspendLayout()
        CType(Me.insert_pic_btn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.seperator_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.page_picture_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        Me.tool_panel.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Recipes_list_Menu.SuspendLayout()
        Me.Category_list_Menu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Top_menu
        '
        Me.Top_menu.BackColor = System.Drawing.Color.Transparent
        Me.Top_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File_btn, Me.View_btn, Me.Tools_btn, Me.Help_btn, Me.test_btn, Me.test2_btn})
        Me.Top_menu.Location = New System.Drawing.Point(0, 0)
        Me.Top_menu.Name = "Top_menu"
        Me.Top_menu.Size = New System.Drawing.Size(784, 24)
        Me.Top_menu.TabIndex = 0
        Me.Top_menu.Text = "MenuStrip1"
        '
        'File_btn
        '
        Me.File_btn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Change_Directory_btn, Me.ToolStripSeparator4, Me.Import_btn, Me.Export_btn, Me.ToolStripSeparator1, Me.RestartProgram_btn, Me.Exit_btn})
        Me.File_btn.Name = "File_btn"
        Me.File_btn.Size = New System.Drawing.Size(37, 20)
        Me.File_btn.Text = "File"
        '
        'Change_Directory_btn
        '
        Me.Change_Directory_btn.Name = "Change_Directory_btn"
        Me.Change_Directory_btn.Size = New System.Drawing.Size(167, 22)
        Me.Change_Directory_btn.Text = "Change Directory"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(164, 6)
        '
        'Import_btn
        '
        Me.Import_btn.Enabled = False
        Me.Import_btn.Name = "Import_btn"
        Me.Import_btn.Size = New System.Drawing.Size(167, 22)
        Me.Import_btn.Text = "Import Collection"
        '
        'Export_btn
        '
        Me.Export_btn.Enabled = False
        Me.Export_btn.Name = "Export_btn"
        Me.Export_btn.Size = New System.Drawing.Size(167, 22)
        Me.Export_btn.Text = "Export Collection"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        '
        'RestartProgram_btn
        '
        Me.RestartProgram_btn.Name = "RestartProgram_btn"
        Me.RestartProgram_btn.Size = New System.Drawing.Size(167, 22)
        Me.RestartProgram_btn.Text = "Restart Program"
        '
        'Exit_btn
        '
        Me.Exit_btn.Name = "Exit_btn"
        Me.Exit_btn.Size = New System.Drawing.Size(167, 22)
        Me.Exit_btn.Text = "Exit"
        '
        'View_btn
        '
        Me.View_btn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Language_btn, Me.ToolStripSeparator2, Me.Matrix_btn, Me.Tile_btn, Me.List_btn, Me.ToolStripSeparator3, Me.Colors_btn})
        Me.View_btn.Name = "View_btn"
        Me.View_btn.Size = New System.Drawing.Size(44, 20)
        Me.View_btn.Text = "View"
        '
        'Language_btn
        '
        Me.Language_btn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lang1_btn, Me.lang2_btn, Me.lang3_btn, Me.lang4_btn})
        Me.Language_btn.Name = "Language_btn"
        Me.Language_btn.Size = New System.Drawing.Size(126, 22)
        Me.Language_btn.Text = "Language"
        '
        'lang1_btn
        '
        Me.lang1_btn.CheckOnClick = True
        Me.lang1_btn.Name = "lang1_btn"
        Me.lang1_btn.Size = New System.Drawing.Size(135, 22)
        Me.lang1_btn.Text = "English"
        '
        'lang2_btn
        '
        Me.lang2_btn.CheckOnClick = True
        Me.lang2_btn.Name = "lang2_btn"
        Me.lang2_btn.Size = New System.Drawing.Size(135, 22)
        Me.lang2_btn.Text = "Hebrew"
        Me.lang2_btn.Visible = False
        '
        'lang3_btn
        '
        Me.lang3_btn.CheckOnClick = True
        Me.lang3_btn.Name = "lang3_btn"
        Me.lang3_btn.Size = New System.Drawing.Size(135, 22)
        Me.lang3_btn.Text = "Language 3"
        Me.lang3_btn.Visible = False
        '
        'lang4_btn
        '
        Me.lang4_btn.CheckOnClick = True
        Me.lang4_btn.Name = "lang4_btn"
        Me.lang4_btn.Size = New System.Drawing.Size(135, 22)
        Me.lang4_btn.Text = "Language 4"
        Me.lang4_btn.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(123, 6)
        '
        'Matrix_btn
        '
        Me.Matrix_btn.CheckOnClick = True
        Me.Matrix_btn.Name = "Matrix_btn"
        Me.Matrix_btn.Size = New System.Drawing.Size(126, 22)
        Me.Matrix_btn.Text = "Matrix"
        '
        'Tile_btn
        '
        Me.Tile_btn.CheckOnClick = True
        Me.Tile_btn.Name = "Tile_btn"
        Me.Tile_btn.Size = New System.Drawing.Size(126, 22)
        Me.Tile_btn.Text = "Tile"
        '
        'List_btn
        '
        Me.List_btn.CheckOnClick = True
        Me.List_btn.Name = "List_btn"
        Me.List_btn.Size = New System.Drawing.Size(126, 22)
        Me.List_btn.Text = "List"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(123, 6)
        '
        'Colors_btn
        '
        Me.Colors_btn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Color_White_btn, Me.Color_Dark_btn, Me.Color_Warm_btn, Me.Color_Cold_btn})
        Me.Colors_btn.Name = "Colors_btn"
        Me.Colors_btn.Size = New System.Drawing.Size(126, 22)
        Me.Colors_btn.Text = "Colors"
        '
        'Color_White_btn
        '
        Me.Color_White_btn.CheckOnClick = True
        Me.Color_White_btn.Name = "Color_White_btn"
        Me.Color_White_btn.Size = New System.Drawing.Size(106, 22)
        Me.Color_White_btn.Text = "White"
        '
        'Color_Dark_btn
        '
        Me.Color_Dark_btn.CheckOnClick = True
        Me.Color_Dark_btn.Name = "Color_Dark_btn"
        Me.Color_Dark_btn.Size = New System.Drawing.Size(106, 22)
        Me.Color_Dark_btn.Text = "Dark"
        '
        'Color_Warm_btn
        '
        Me.Color_Warm_btn.CheckOnClick = True
        Me.Color_Warm_btn.Name = "Color_Warm_btn"
        Me.Color_Warm_btn.Size = New System.Drawing.Size(106, 22)
        Me.Color_Warm_btn.Text = "Warm"
        '
        'Color_Cold_btn
        '
        Me.Color_Cold_btn.CheckOnClick = True
        Me.Color_Cold_btn.Name = "Color_Cold_btn"
        Me.Color_Cold_btn.Size = New System.Drawing.Size(106, 22)
        Me.Color_Cold_btn.Text = "Cold"
        '
        'Tools_btn
        '
        Me.Tools_btn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnitCalculator_btn, Me.ShowDoneStatusToolStripMenuItem, Me.watch_collection_btn, Me.Test3ToolStripMenuItem, Me.ToolStripSeparator6, Me.options_btn})
        Me.Tools_btn.Name = "Tools_btn"
        Me.Tools_btn.Size = New System.Drawing.Size(46, 20)
        Me.Tools_btn.Text = "Tools"
        '
        'UnitCalculator_btn
        '
        Me.UnitCalculator_btn.Enabled = False
        Me.UnitCalculator_btn.Name = "UnitCalculator_btn"
        Me.UnitCalculator_btn.Size = New System.Drawing.Size(169, 22)
        Me.UnitCalculator_btn.Text = "Unit Calculator"
        '
        'ShowDoneStatusToolStripMenuItem
        '
        Me.ShowDoneStatusToolStripMenuItem.Name = "ShowDoneStatusToolStripMenuItem"
        Me.ShowDoneStatusToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ShowDoneStatusToolStripMenuItem.Text = "Show Done Status"
        Me.ShowDoneStatusToolStripMenuItem.Visible = False
        '
        'watch_collection_btn
        '
        Me.watch_collection_btn.Name = "watch_collection_btn"
        Me.watch_collection_btn.Size = New System.Drawing.Size(169, 22)
        Me.watch_collection_btn.Text = "Watch Collection"
        '
        'Test3ToolStripMenuItem
        '
        Me.Test3ToolStripMenuItem.Name = "Test3ToolStripMenuItem"
        Me.Test3ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.Test3ToolStripMenuItem.Text = "test3"
        Me.Test3ToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(166, 6)
        '
        'options_btn
        '
        Me.options_btn.Enabled = False
        Me.options_btn.Name = "options_btn"
        Me.options_btn.Size = New System.Drawing.Size(169, 22)
        Me.options_btn.Text = "Options"
        '
        'Help_btn
        '
        Me.Help_btn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.About_btn, Me.HowToUse_btn})
        Me.Help_btn.Name = "Help_btn"
        Me.Help_btn.Size = New System.Drawing.Size(44, 20)
        Me.Help_btn.Text = "Help"
        '
        'About_btn
        '
        Me.About_btn.Name = "About_btn"
        Me.About_btn.Size = New System.Drawing.Size(134, 22)
        Me.About_btn.Text = "About"
        '
        'HowToUse_btn
        '
        Me.HowToUse_btn.Enabled = False
        Me.HowToUse_btn.Name = "HowToUse_btn"
        Me.HowToUse_btn.Size = New System.Drawing.Size(134, 22)
        Me.HowToUse_btn.Text = "How to use"
        '
        'test_btn
        '
        Me.test_btn.Name = "test_btn"
        Me.test_btn.Size = New System.Drawing.Size(39, 20)
        Me.test_btn.Text = "Test"
        Me.test_btn.Visible = False
        '
        'test2_btn
        '
        Me.test2_btn.Name = "test2_btn"
        Me.test2_btn.Size = New System.Drawing.Size(45, 20)
        Me.test2_btn.Text = "Test2"
        Me.test2_btn.Visible = False
        '
        'fixed_category_list
        '
        Me.fixed_category_list.BackColor = System.Drawing.Color.White
        Me.fixed_category_list.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fixed_category_list.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fixed_category_list.FormattingEnabled = True
        Me.fixed_category_list.ItemHeight = 22
        Me.fixed_category_list.Items.AddRange(New Object() {"All", "Favorites", "Meal"})
        Me.fixed_category_list.Location = New System.Drawing.Point(12, 100)
        Me.fixed_category_list.Margin = New System.Windows.Forms.Padding(0)
        Me.fixed_category_list.MaximumSize = New System.Drawing.Size(110, 66)
        Me.fixed_category_list.Name = "fixed_category_list"
        Me.fixed_category_list.Size = New System.Drawing.Size(110, 66)
        Me.fixed_category_list.TabIndex = 20
        '
        'insert_pic_btn
        '
        Me.insert_pic_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.add_16x16
        Me.insert_pic_btn.Location = New System.Drawing.Point(109, 79)
        Me.insert_pic_btn.Name = "insert_pic_btn"
        Me.insert_pic_btn.Size = New System.Drawing.Size(16, 17)
        Me.insert_pic_btn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.insert_pic_btn.TabIndex = 19
        Me.insert_pic_btn.TabStop = False
        '
        'Add_category_box
        '
        Me.Add_category_box.BackColor = System.Drawing.Color.White
        Me.Add_category_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Add_category_box.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_category_box.ForeColor = System.Drawing.Color.LightGray
        Me.Add_category_box.Location = New System.Drawing.Point(14, 74)
        Me.Add_category_box.Margin = New System.Windows.Forms.Padding(1)
        Me.Add_category_box.Name = "Add_category_box"
        Me.Add_category_box.Size = New System.Drawing.Size(91, 22)
        Me.Add_category_box.TabIndex = 18
        Me.Add_category_box.Text = "Add..."
        '
        'Categories_lbl
        '
        Me.Categories_lbl.AutoSize = True
        Me.Categories_lbl.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Categories_lbl.Location = New System.Drawing.Point(9, 35)
        Me.Categories_lbl.Name = "Categories_lbl"
        Me.Categories_lbl.Size = New System.Drawing.Size(113, 24)
        Me.Categories_lbl.TabIndex = 17
        Me.Categories_lbl.Text = "Categories"
        '
        'Category_list
        '
        Me.Category_list.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Category_list.BackColor = System.Drawing.Color.White
        Me.Category_list.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Category_list.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Category_list.FormattingEnabled = True
        Me.Category_list.ItemHeight = 22
        Me.Category_list.Items.AddRange(New Object() {"cat1", "cat2", "cat3"})
        Me.Category_list.Location = New System.Drawing.Point(12, 179)
        Me.Category_list.Name = "Category_list"
        Me.Category_list.Size = New System.Drawing.Size(110, 242)
        Me.Category_list.Sorted = True
        Me.Category_list.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.page_prepared_num_lbl)
        Me.Panel1.Controls.Add(Me.seperator_pic)
        Me.Panel1.Controls.Add(Me.page_picture_box)
        Me.Panel1.Controls.Add(Me.MainWebBrowser)
        Me.Panel1.Location = New System.Drawing.Point(132, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(647, 349)
        Me.Panel1.TabIndex = 21
        Me.Panel1.Visible = False
        '
        'page_prepared_num_lbl
        '
        Me.page_prepared_num_lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.page_prepared_num_lbl.AutoSize = True
        Me.page_prepared_num_lbl.Font = New System.Drawing.Font("Corbel", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.page_prepared_num_lbl.Location = New System.Drawing.Point(574, 8)
        Me.page_prepared_num_lbl.Name = "page_prepared_num_lbl"
        Me.page_prepared_num_lbl.Size = New System.Drawing.Size(17, 19)
        Me.page_prepared_num_lbl.TabIndex = 1
        Me.page_prepared_num_lbl.Text = "0"
        Me.page_prepared_num_lbl.Visible = False
        '
        'seperator_pic
        '
        Me.seperator_pic.Image = Global.Cook_Book_Pro.My.Resources.Resources.decorative_separator_2
        Me.seperator_pic.Location = New System.Drawing.Point(182, 163)
        Me.seperator_pic.Name = "seperator_pic"
        Me.seperator_pic.Size = New System.Drawing.Size(184, 21)
        Me.seperator_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.seperator_pic.TabIndex = 2
        Me.seperator_pic.TabStop = False
        Me.seperator_pic.Visible = False
        '
        'page_picture_box
        '
        Me.page_picture_box.Location = New System.Drawing.Point(14, 6)
        Me.page_picture_box.Name = "page_picture_box"
        Me.page_picture_box.Size = New System.Drawing.Size(140, 143)
        Me.page_picture_box.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.page_picture_box.TabIndex = 0
        Me.page_picture_box.TabStop = False
        '
        'MainWebBrowser
        '
        Me.MainWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.MainWebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.MainWebBrowser.Name = "MainWebBrowser"
        Me.MainWebBrowser.ScrollBarsEnabled = False
        Me.MainWebBrowser.Size = New System.Drawing.Size(647, 307)
        Me.MainWebBrowser.TabIndex = 3
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.line_horizontal, Me.line_vertical, Me.line_categories})
        Me.ShapeContainer1.Size = New System.Drawing.Size(784, 448)
        Me.ShapeContainer1.TabIndex = 22
        Me.ShapeContainer1.TabStop = False
        '
        'line_horizontal
        '
        Me.line_horizontal.BorderColor = System.Drawing.Color.Silver
        Me.line_horizontal.Enabled = False
        Me.line_horizontal.Name = "line_horizontal"
        Me.line_horizontal.X1 = 12
        Me.line_horizontal.X2 = 775
        Me.line_horizontal.Y1 = 70
        Me.line_horizontal.Y2 = 70
        '
        'line_vertical
        '
        Me.line_vertical.BorderColor = System.Drawing.Color.Silver
        Me.line_vertical.Enabled = False
        Me.line_vertical.Name = "line_vertical"
        Me.line_vertical.X1 = 128
        Me.line_vertical.X2 = 128
        Me.line_vertical.Y1 = 30
        Me.line_vertical.Y2 = 420
        '
        'line_categories
        '
        Me.line_categories.BorderColor = System.Drawing.Color.Silver
        Me.line_categories.Enabled = False
        Me.line_categories.Name = "line_categories"
        Me.line_categories.X1 = 14
        Me.line_categories.X2 = 115
        Me.line_categories.Y1 = 174
        Me.line_categories.Y2 = 174
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dir_lbl, Me.TS_lbl2, Me.Recipes_count_lbl, Me.ToolStripStatusLabel3, Me.selected_recipe_lbl, Me.ToolStripStatusLabel1, Me.size_lbl})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 426)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip.TabIndex = 23
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'dir_lbl
        '
        Me.dir_lbl.Name = "dir_lbl"
        Me.dir_lbl.Size = New System.Drawing.Size(28, 17)
        Me.dir_lbl.Text = "Dir: "
        '
        'TS_lbl2
        '
        Me.TS_lbl2.Name = "TS_lbl2"
        Me.TS_lbl2.Size = New System.Drawing.Size(16, 17)
        Me.TS_lbl2.Text = " | "
        '
        'Recipes_count_lbl
        '
        Me.Recipes_count_lbl.Name = "Recipes_count_lbl"
        Me.Recipes_count_lbl.Size = New System.Drawing.Size(13, 17)
        Me.Recipes_count_lbl.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel3.Text = " | "
        '
        'selected_recipe_lbl
        '
        Me.selected_recipe_lbl.Name = "selected_recipe_lbl"
        Me.selected_recipe_lbl.Size = New System.Drawing.Size(10, 17)
        Me.selected_recipe_lbl.Text = " "
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(664, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'size_lbl
        '
        Me.size_lbl.Name = "size_lbl"
        Me.size_lbl.Size = New System.Drawing.Size(22, 17)
        Me.size_lbl.Text = "0,0"
        Me.size_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tool_panel
        '
        Me.tool_panel.Controls.Add(Me.ToolStrip1)
        Me.tool_panel.Location = New System.Drawing.Point(131, 29)
        Me.tool_panel.Margin = New System.Windows.Forms.Padding(0)
        Me.tool_panel.Name = "tool_panel"
        Me.tool_panel.Size = New System.Drawing.Size(650, 37)
        Me.tool_panel.TabIndex = 24
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSL1, Me.new_window_tool_btn, Me.TSL2, Me.edit_tool_btn, Me.TSL3, Me.print_tool_btn, Me.TSL4, Me.delete_recipe_tool_btn, Me.TSL5, Me.done_tool_btn, Me.TSL6, Me.new_recipe_tool_btn, Me.TSL7, Me.add_to_favorites_tool_btn, Me.TSL8, Me.meal_add_tool_btn, Me.TSL9, Me.collection_tool_btn, Me.TSL10, Me.save_collection_tool_btn, Me.TSL11, Me.clear_collection_tool_btn, Me.back_tool_btn, Me.TSL003, Me.search_tool_btn, Me.TSL002, Me.search_tool_tbox, Me.TSL001, Me.search_type_tool_btn})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(650, 39)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSL1
        '
        Me.TSL1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL1.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL1.Name = "TSL1"
        Me.TSL1.Size = New System.Drawing.Size(4, 36)
        Me.TSL1.Text = " "
        Me.TSL1.Visible = False
        '
        'new_window_tool_btn
        '
        Me.new_window_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.new_window_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.new_window_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.new_window_ltr_32
        Me.new_window_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.new_window_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.new_window_tool_btn.Name = "new_window_tool_btn"
        Me.new_window_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.new_window_tool_btn.Text = "Open in new window"
        Me.new_window_tool_btn.Visible = False
        '
        'TSL2
        '
        Me.TSL2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL2.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL2.Name = "TSL2"
        Me.TSL2.Size = New System.Drawing.Size(4, 36)
        Me.TSL2.Text = " "
        '
        'edit_tool_btn
        '
        Me.edit_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.edit_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.edit_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.edit_recipe_colored_32
        Me.edit_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.edit_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.edit_tool_btn.Name = "edit_tool_btn"
        Me.edit_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.edit_tool_btn.Text = "Edit this recipe"
        '
        'TSL3
        '
        Me.TSL3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL3.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL3.Name = "TSL3"
        Me.TSL3.Size = New System.Drawing.Size(4, 36)
        Me.TSL3.Text = " "
        Me.TSL3.Visible = False
        '
        'print_tool_btn
        '
        Me.print_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.print_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.print_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.print_page_colored_32
        Me.print_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.print_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.print_tool_btn.Name = "print_tool_btn"
        Me.print_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.print_tool_btn.Text = "Print recipe"
        Me.print_tool_btn.Visible = False
        '
        'TSL4
        '
        Me.TSL4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL4.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL4.Name = "TSL4"
        Me.TSL4.Size = New System.Drawing.Size(4, 36)
        Me.TSL4.Text = " "
        '
        'delete_recipe_tool_btn
        '
        Me.delete_recipe_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.delete_recipe_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.delete_recipe_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.delete_recipe_colored_32
        Me.delete_recipe_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.delete_recipe_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.delete_recipe_tool_btn.Name = "delete_recipe_tool_btn"
        Me.delete_recipe_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.delete_recipe_tool_btn.Text = "Delete this recipe"
        '
        'TSL5
        '
        Me.TSL5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL5.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL5.Name = "TSL5"
        Me.TSL5.Size = New System.Drawing.Size(4, 36)
        Me.TSL5.Text = " "
        Me.TSL5.Visible = False
        '
        'done_tool_btn
        '
        Me.done_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.done_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.done_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.done_no_32
        Me.done_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.done_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.done_tool_btn.Name = "done_tool_btn"
        Me.done_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.done_tool_btn.Text = "Mark this recipe as done"
        Me.done_tool_btn.Visible = False
        '
        'TSL6
        '
        Me.TSL6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL6.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL6.Name = "TSL6"
        Me.TSL6.Size = New System.Drawing.Size(4, 36)
        Me.TSL6.Text = " "
        '
        'new_recipe_tool_btn
        '
        Me.new_recipe_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.new_recipe_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.new_recipe_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.add_new_recipe_colored_32
        Me.new_recipe_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.new_recipe_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.new_recipe_tool_btn.Name = "new_recipe_tool_btn"
        Me.new_recipe_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.new_recipe_tool_btn.Text = "Create new recipe"
        '
        'TSL7
        '
        Me.TSL7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL7.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL7.Name = "TSL7"
        Me.TSL7.Size = New System.Drawing.Size(4, 36)
        Me.TSL7.Text = " "
        '
        'add_to_favorites_tool_btn
        '
        Me.add_to_favorites_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.add_to_favorites_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.add_to_favorites_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.favorite_add_colored_32
        Me.add_to_favorites_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.add_to_favorites_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.add_to_favorites_tool_btn.Name = "add_to_favorites_tool_btn"
        Me.add_to_favorites_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.add_to_favorites_tool_btn.Text = "Add to favorites"
        '
        'TSL8
        '
        Me.TSL8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL8.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL8.Name = "TSL8"
        Me.TSL8.Size = New System.Drawing.Size(4, 36)
        Me.TSL8.Text = " "
        '
        'meal_add_tool_btn
        '
        Me.meal_add_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.meal_add_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.meal_add_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.meal_add_colored_32
        Me.meal_add_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.meal_add_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.meal_add_tool_btn.Name = "meal_add_tool_btn"
        Me.meal_add_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.meal_add_tool_btn.Text = "Add to meal"
        '
        'TSL9
        '
        Me.TSL9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL9.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL9.Name = "TSL9"
        Me.TSL9.Size = New System.Drawing.Size(4, 36)
        Me.TSL9.Text = " "
        '
        'collection_tool_btn
        '
        Me.collection_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.collection_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.collection_tool_btn.Image = CType(resources.GetObject("collection_tool_btn.Image"), System.Drawing.Image)
        Me.collection_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.collection_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.collection_tool_btn.Name = "collection_tool_btn"
        Me.collection_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.collection_tool_btn.Text = "Start collection mode"
        '
        'TSL10
        '
        Me.TSL10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL10.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL10.Name = "TSL10"
        Me.TSL10.Size = New System.Drawing.Size(4, 36)
        Me.TSL10.Text = " "
        Me.TSL10.Visible = False
        '
        'save_collection_tool_btn
        '
        Me.save_collection_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.save_collection_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.save_collection_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.collection_save2_colored_32
        Me.save_collection_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.save_collection_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.save_collection_tool_btn.Name = "save_collection_tool_btn"
        Me.save_collection_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.save_collection_tool_btn.Text = "Save Collection"
        Me.save_collection_tool_btn.Visible = False
        '
        'TSL11
        '
        Me.TSL11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSL11.Font = New System.Drawing.Font("Arial", 3.75!)
        Me.TSL11.Name = "TSL11"
        Me.TSL11.Size = New System.Drawing.Size(4, 36)
        Me.TSL11.Text = " "
        '
        'clear_collection_tool_btn
        '
        Me.clear_collection_tool_btn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.clear_collection_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.clear_collection_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.collection_clear2_colored_32
        Me.clear_collection_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.clear_collection_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.clear_collection_tool_btn.Name = "clear_collection_tool_btn"
        Me.clear_collection_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.clear_collection_tool_btn.Text = "Clear collection"
        Me.clear_collection_tool_btn.Visible = False
        '
        'back_tool_btn
        '
        Me.back_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.back_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.back_icon_ltr_32
        Me.back_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.back_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.back_tool_btn.Name = "back_tool_btn"
        Me.back_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.back_tool_btn.Text = "Go back to recipes list"
        Me.back_tool_btn.Visible = False
        '
        'TSL003
        '
        Me.TSL003.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL003.Name = "TSL003"
        Me.TSL003.Size = New System.Drawing.Size(4, 36)
        Me.TSL003.Text = " "
        Me.TSL003.Visible = False
        '
        'search_tool_btn
        '
        Me.search_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.search_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.search_colored_32
        Me.search_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.search_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.search_tool_btn.Name = "search_tool_btn"
        Me.search_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.search_tool_btn.Text = "Search"
        '
        'TSL002
        '
        Me.TSL002.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL002.Name = "TSL002"
        Me.TSL002.Size = New System.Drawing.Size(4, 36)
        Me.TSL002.Text = " "
        '
        'search_tool_tbox
        '
        Me.search_tool_tbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.search_tool_tbox.Name = "search_tool_tbox"
        Me.search_tool_tbox.Size = New System.Drawing.Size(100, 39)
        Me.search_tool_tbox.ToolTipText = "Add search criterias seperated by one space. (for example:  ""sweet eggs sugar"""
        '
        'TSL001
        '
        Me.TSL001.Font = New System.Drawing.Font("Arial", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL001.Name = "TSL001"
        Me.TSL001.Size = New System.Drawing.Size(4, 36)
        Me.TSL001.Text = " "
        '
        'search_type_tool_btn
        '
        Me.search_type_tool_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.search_type_tool_btn.Image = Global.Cook_Book_Pro.My.Resources.Resources.include_all_colored_32
        Me.search_type_tool_btn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.search_type_tool_btn.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.search_type_tool_btn.Name = "search_type_tool_btn"
        Me.search_type_tool_btn.Size = New System.Drawing.Size(36, 36)
        Me.search_type_tool_btn.Text = "All words must be included"
        '
        'Recipes_list_Menu
        '
        Me.Recipes_list_Menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.add_to_collection_menu_btn, Me.add_to_favorites_menu_btn, Me.add_to_meal_menu_btn, Me.ToolStripSeparator5, Me.edit_recipe_menu_btn, Me.delete_recipe_menu_btn})
        Me.Recipes_list_Menu.Name = "Recipes_list_Menu"
        Me.Recipes_list_Menu.ShowImageMargin = False
        Me.Recipes_list_Menu.Size = New System.Drawing.Size(143, 120)
        '
        'add_to_collection_menu_btn
        '
        Me.add_to_collection_menu_btn.Name = "add_to_collection_menu_btn"
        Me.add_to_collection_menu_btn.Size = New System.Drawing.Size(142, 22)
        Me.add_to_collection_menu_btn.Text = "Add to Collection"
        Me.add_to_collection_menu_btn.ToolTipText = "Add this recipe to Export collection"
        '
        'add_to_favorites_menu_btn
        '
        Me.add_to_favorites_menu_btn.Name = "add_to_favorites_menu_btn"
        Me.add_to_favorites_menu_btn.Size = New System.Drawing.Size(142, 22)
        Me.add_to_favorites_menu_btn.Text = "Add to Favorites"
        '
        'add_to_meal_menu_btn
        '
        Me.add_to_meal_menu_btn.Name = "add_to_meal_menu_btn"
        Me.add_to_meal_menu_btn.Size = New System.Drawing.Size(142, 22)
        Me.add_to_meal_menu_btn.Text = "Add to Meal"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(139, 6)
        '
        'edit_recipe_menu_btn
        '
        Me.edit_recipe_menu_btn.Name = "edit_recipe_menu_btn"
        Me.edit_recipe_menu_btn.Size = New System.Drawing.Size(142, 22)
        Me.edit_recipe_menu_btn.Text = "Edit"
        Me.edit_recipe_menu_btn.ToolTipText = "Edit this recipe"
        '
        'delete_recipe_menu_btn
        '
        Me.delete_recipe_menu_btn.Name = "delete_recipe_menu_btn"
        Me.delete_recipe_menu_btn.Size = New System.Drawing.Size(142, 22)
        Me.delete_recipe_menu_btn.Text = "Delete"
        '
        'Category_list_Menu
        '
        Me.Category_list_Menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.delete_categoie_item_menu_btn, Me.rename_categorie_item_menu_btn})
        Me.Category_list_Menu.Name = "ContextMenu"
        Me.Category_list_Menu.ShowImageMargin = False
        Me.Category_list_Menu.Size = New System.Drawing.Size(86, 48)
        '
        'delete_categoie_item_menu_btn
        '
        Me.delete_categoie_item_menu_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.delete_categoie_item_menu_btn.Name = "delete_categoie_item_menu_btn"
        Me.delete_categoie_item_menu_btn.ShowShortcutKeys = False
        Me.delete_categoie_item_menu_btn.Size = New System.Drawing.Size(85, 22)
        Me.delete_categoie_item_menu_btn.Text = "Delete"
        '
        'rename_categorie_item_menu_btn
        '
        Me.rename_categorie_item_menu_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.rename_categorie_item_menu_btn.Name = "rename_categorie_item_menu_btn"
        Me.rename_categorie_item_menu_btn.ShowShortcutKeys = False
        Me.rename_categorie_item_menu_btn.Size = New System.Drawing.Size(85, 22)
        Me.rename_categorie_item_menu_btn.Text = "Rename"
        '
        'ImageList
        '
        Me.ImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList.ImageSize = New System.Drawing.Size(100, 100)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Multiselect = True
        '
        'Recipes_list
        '
        Me.Recipes_list.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Recipes_list.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Recipes_list.ContextMenuStrip = Me.Recipes_list_Menu
        Me.Recipes_list.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recipes_list.LargeImageList = Me.ImageList
        Me.Recipes_list.Location = New System.Drawing.Point(132, 75)
        Me.Recipes_list.MultiSelect = False
        Me.Recipes_list.Name = "Recipes_list"
        Me.Recipes_list.RightToLeftLayout = True
        Me.Recipes_list.ShowItemToolTips = True
        Me.Recipes_list.Size = New System.Drawing.Size(647, 349)
        Me.Recipes_list.SmallImageList = Me.ImageList
        Me.Recipes_list.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.Recipes_list.TabIndex = 27
        Me.Recipes_list.TileSize = New System.Drawing.Size(250, 100)
        Me.Recipes_list.UseCompatibleStateImageBehavior = False
        '
        'FCB
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 448)
        Me.Controls.Add(Me.tool_panel)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.fixed_category_list)
        Me.Controls.Add(Me.insert_pic_btn)
        Me.Controls.Add(Me.Add_category_box)
        Me.Controls.Add(Me.Categories_lbl)
        Me.Controls.Add(Me.Category_list)
        Me.Controls.Add(Me.Top_menu)
        Me.Controls.Add(Me.Recipes_list)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.MainMenuStrip = Me.Top_menu
        Me.MinimumSize = New System.Drawing.Size(750, 487)
        Me.Name = "FCB"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cook Book Pro"
        Me.Top_menu.ResumeLayout(False)
        Me.Top_menu.PerformLayout()
        CType(Me.insert_pic_btn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.seperator_pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.page_picture_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.tool_panel.ResumeLayout(False)
        Me.tool_panel.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Recipes_list_Menu.ResumeLayout(False)
        Me.Category_list_Menu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Top_menu As System.Windows.Forms.MenuStrip
    Friend WithEvents File_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Change_Directory_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Import_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Export_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Exit_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Language_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lang1_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lang2_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Matrix_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tile_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents List_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Colors_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Color_White_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Color_Dark_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Color_Warm_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Color_Cold_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitCalculator_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Help_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents About_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToUse_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents test_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents test2_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fixed_category_list As System.Windows.Forms.ListBox
    Friend WithEvents insert_pic_btn As System.Windows.Forms.PictureBox
    Friend WithEvents Add_category_box As System.Windows.Forms.TextBox
    Friend WithEvents Categories_lbl As System.Windows.Forms.Label
    Public WithEvents Category_list As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents seperator_pic As System.Windows.Forms.PictureBox
    Friend WithEvents page_picture_box As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents line_horizontal As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line_vertical As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line_categories As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents tool_panel As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Recipes_count_lbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dir_lbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TS_lbl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents size_lbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Recipes_list_Menu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents add_to_collection_menu_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents add_to_favorites_menu_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents add_to_meal_menu_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents edit_recipe_menu_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents delete_recipe_menu_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Category_list_Menu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents delete_categoie_item_menu_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rename_categorie_item_menu_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Recipes_list As System.Windows.Forms.ListView
    Friend WithEvents TSL1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL003 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL002 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL001 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents new_window_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents edit_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents delete_recipe_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents done_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents new_recipe_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents add_to_favorites_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents meal_add_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents collection_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents save_collection_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents clear_collection_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents search_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents search_tool_tbox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents back_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents search_type_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents selected_recipe_lbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents watch_collection_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Test3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowDoneStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartProgram_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents options_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lang3_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lang4_btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainWebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents print_tool_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSL11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents page_prepared_num_lbl As System.Windows.Forms.Label

End Class
