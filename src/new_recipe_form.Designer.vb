<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class new_recipe_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(new_recipe_form))
        Me.categories_panel = New System.Windows.Forms.Panel()
        Me.cencel_categories_btn = New System.Windows.Forms.Button()
        Me.ok_categories_btn = New System.Windows.Forms.Button()
        Me.categories_clbox = New System.Windows.Forms.CheckedListBox()
        Me.other_category_tbox = New System.Windows.Forms.TextBox()
        Me.dots0_lbl = New System.Windows.Forms.Label()
        Me.other_lbl = New System.Windows.Forms.Label()
        Me.open_pic_dialog = New System.Windows.Forms.OpenFileDialog()
        Me.name_lbl = New System.Windows.Forms.Label()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.ingredients_tab = New System.Windows.Forms.TabPage()
        Me.ingredients_rtbox = New System.Windows.Forms.RichTextBox()
        Me.directions_tab = New System.Windows.Forms.TabPage()
        Me.directions_rtbox = New System.Windows.Forms.RichTextBox()
        Me.equipment_tab = New System.Windows.Forms.TabPage()
        Me.equipment_rtbox = New System.Windows.Forms.RichTextBox()
        Me.nutritions_tab = New System.Windows.Forms.TabPage()
        Me.nutrition_rtbox = New System.Windows.Forms.RichTextBox()
        Me.notes_tab = New System.Windows.Forms.TabPage()
        Me.notes_rtbox = New System.Windows.Forms.RichTextBox()
        Me.picture_box = New System.Windows.Forms.PictureBox()
        Me.cook_hour_nbox = New System.Windows.Forms.NumericUpDown()
        Me.dots1_lbl = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cook_min_nbox = New System.Windows.Forms.NumericUpDown()
        Me.prep_min_nbox = New System.Windows.Forms.NumericUpDown()
        Me.prep_hour_nbox = New System.Windows.Forms.NumericUpDown()
        Me.time_hour_lbl = New System.Windows.Forms.Label()
        Me.dots2_lbl = New System.Windows.Forms.Label()
        Me.time_min_lbl = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cancel_btn = New System.Windows.Forms.Button()
        Me.servings_nbox = New System.Windows.Forms.NumericUpDown()
        Me.save_btn = New System.Windows.Forms.Button()
        Me.level_cbox = New System.Windows.Forms.ComboBox()
        Me.name_tbox = New System.Windows.Forms.TextBox()
        Me.categories_tbox = New System.Windows.Forms.TextBox()
        Me.level_lbl = New System.Windows.Forms.Label()
        Me.categories_lbl = New System.Windows.Forms.Label()
        Me.servings_lbl = New System.Windows.Forms.Label()
        Me.prep_lbl = New System.Windows.Forms.Label()
        Me.total_lbl = New System.Windows.Forms.Label()
        Me.cook_lbl = New System.Windows.Forms.Label()
        Me.categories_panel.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.ingredients_tab.SuspendLayout()
        Me.directions_tab.SuspendLayout()
        Me.equipment_tab.SuspendLayout()
        Me.nutritions_tab.SuspendLayout()
        Me.notes_tab.SuspendLayout()
        CType(Me.picture_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cook_hour_nbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cook_min_nbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prep_min_nbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prep_hour_nbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.servings_nbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'categories_panel
        '
        Me.categories_panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.categories_panel.Controls.Add(Me.cencel_categories_btn)
        Me.categories_panel.Controls.Add(Me.ok_categories_btn)
        Me.categories_panel.Controls.Add(Me.categories_clbox)
        resources.ApplyResources(Me.categories_panel, "categories_panel")
        Me.categories_panel.Name = "categories_panel"
        '
        'cencel_categories_btn
        '
        resources.ApplyResources(Me.cencel_categories_btn, "cencel_categories_btn")
        Me.cencel_categories_btn.Name = "cencel_categories_btn"
        Me.cencel_categories_btn.UseVisualStyleBackColor = True
        '
        'ok_categories_btn
        '
        resources.ApplyResources(Me.ok_categories_btn, "ok_categories_btn")
        Me.ok_categories_btn.Name = "ok_categories_btn"
        Me.ok_categories_btn.UseVisualStyleBackColor = True
        '
        'categories_clbox
        '
        Me.categories_clbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.categories_clbox, "categories_clbox")
        Me.categories_clbox.FormattingEnabled = True
        Me.categories_clbox.Items.AddRange(New Object() {resources.GetString("categories_clbox.Items"), resources.GetString("categories_clbox.Items1"), resources.GetString("categories_clbox.Items2"), resources.GetString("categories_clbox.Items3")})
        Me.categories_clbox.Name = "categories_clbox"
        '
        'other_category_tbox
        '
        Me.other_category_tbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.other_category_tbox, "other_category_tbox")
        Me.other_category_tbox.Name = "other_category_tbox"
        '
        'dots0_lbl
        '
        resources.ApplyResources(Me.dots0_lbl, "dots0_lbl")
        Me.dots0_lbl.Name = "dots0_lbl"
        '
        'other_lbl
        '
        resources.ApplyResources(Me.other_lbl, "other_lbl")
        Me.other_lbl.Name = "other_lbl"
        '
        'open_pic_dialog
        '
        Me.open_pic_dialog.InitialDirectory = "desktop"
        '
        'name_lbl
        '
        resources.ApplyResources(Me.name_lbl, "name_lbl")
        Me.name_lbl.Name = "name_lbl"
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.ingredients_tab)
        Me.TabControl.Controls.Add(Me.directions_tab)
        Me.TabControl.Controls.Add(Me.equipment_tab)
        Me.TabControl.Controls.Add(Me.nutritions_tab)
        Me.TabControl.Controls.Add(Me.notes_tab)
        resources.ApplyResources(Me.TabControl, "TabControl")
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        '
        'ingredients_tab
        '
        Me.ingredients_tab.Controls.Add(Me.ingredients_rtbox)
        resources.ApplyResources(Me.ingredients_tab, "ingredients_tab")
        Me.ingredients_tab.Name = "ingredients_tab"
        Me.ingredients_tab.UseVisualStyleBackColor = True
        '
        'ingredients_rtbox
        '
        Me.ingredients_rtbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.ingredients_rtbox, "ingredients_rtbox")
        Me.ingredients_rtbox.Name = "ingredients_rtbox"
        '
        'directions_tab
        '
        Me.directions_tab.Controls.Add(Me.directions_rtbox)
        resources.ApplyResources(Me.directions_tab, "directions_tab")
        Me.directions_tab.Name = "directions_tab"
        Me.directions_tab.UseVisualStyleBackColor = True
        '
        'directions_rtbox
        '
        Me.directions_rtbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.directions_rtbox, "directions_rtbox")
        Me.directions_rtbox.Name = "directions_rtbox"
        '
        'equipment_tab
        '
        Me.equipment_tab.Controls.Add(Me.equipment_rtbox)
        resources.ApplyResources(Me.equipment_tab, "equipment_tab")
        Me.equipment_tab.Name = "equipment_tab"
        Me.equipment_tab.UseVisualStyleBackColor = True
        '
        'equipment_rtbox
        '
        Me.equipment_rtbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.equipment_rtbox, "equipment_rtbox")
        Me.equipment_rtbox.Name = "equipment_rtbox"
        '
        'nutritions_tab
        '
        Me.nutritions_tab.Controls.Add(Me.nutrition_rtbox)
        resources.ApplyResources(Me.nutritions_tab, "nutritions_tab")
        Me.nutritions_tab.Name = "nutritions_tab"
        Me.nutritions_tab.UseVisualStyleBackColor = True
        '
        'nutrition_rtbox
        '
        Me.nutrition_rtbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.nutrition_rtbox, "nutrition_rtbox")
        Me.nutrition_rtbox.Name = "nutrition_rtbox"
        '
        'notes_tab
        '
        Me.notes_tab.Controls.Add(Me.notes_rtbox)
        resources.ApplyResources(Me.notes_tab, "notes_tab")
        Me.notes_tab.Name = "notes_tab"
        Me.notes_tab.UseVisualStyleBackColor = True
        '
        'notes_rtbox
        '
        Me.notes_rtbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.notes_rtbox, "notes_rtbox")
        Me.notes_rtbox.Name = "notes_rtbox"
        '
        'picture_box
        '
        Me.picture_box.BackColor = System.Drawing.Color.White
        Me.picture_box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picture_box.Image = My.Resources.click_or_drop
        resources.ApplyResources(Me.picture_box, "picture_box")
        Me.picture_box.Name = "picture_box"
        Me.picture_box.TabStop = False
        '
        'cook_hour_nbox
        '
        Me.cook_hour_nbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.cook_hour_nbox, "cook_hour_nbox")
        Me.cook_hour_nbox.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.cook_hour_nbox.Name = "cook_hour_nbox"
        '
        'dots1_lbl
        '
        resources.ApplyResources(Me.dots1_lbl, "dots1_lbl")
        Me.dots1_lbl.Name = "dots1_lbl"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.dots0_lbl)
        Me.Panel1.Controls.Add(Me.dots1_lbl)
        Me.Panel1.Controls.Add(Me.cook_hour_nbox)
        Me.Panel1.Controls.Add(Me.cook_min_nbox)
        Me.Panel1.Controls.Add(Me.prep_min_nbox)
        Me.Panel1.Controls.Add(Me.prep_hour_nbox)
        Me.Panel1.Controls.Add(Me.time_hour_lbl)
        Me.Panel1.Controls.Add(Me.dots2_lbl)
        Me.Panel1.Controls.Add(Me.time_min_lbl)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'cook_min_nbox
        '
        Me.cook_min_nbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.cook_min_nbox, "cook_min_nbox")
        Me.cook_min_nbox.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.cook_min_nbox.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.cook_min_nbox.Name = "cook_min_nbox"
        '
        'prep_min_nbox
        '
        Me.prep_min_nbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.prep_min_nbox, "prep_min_nbox")
        Me.prep_min_nbox.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.prep_min_nbox.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.prep_min_nbox.Name = "prep_min_nbox"
        '
        'prep_hour_nbox
        '
        Me.prep_hour_nbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.prep_hour_nbox, "prep_hour_nbox")
        Me.prep_hour_nbox.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.prep_hour_nbox.Name = "prep_hour_nbox"
        '
        'time_hour_lbl
        '
        resources.ApplyResources(Me.time_hour_lbl, "time_hour_lbl")
        Me.time_hour_lbl.Name = "time_hour_lbl"
        '
        'dots2_lbl
        '
        resources.ApplyResources(Me.dots2_lbl, "dots2_lbl")
        Me.dots2_lbl.Name = "dots2_lbl"
        '
        'time_min_lbl
        '
        resources.ApplyResources(Me.time_min_lbl, "time_min_lbl")
        Me.time_min_lbl.Name = "time_min_lbl"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.add_16x16
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'cancel_btn
        '
        resources.ApplyResources(Me.cancel_btn, "cancel_btn")
        Me.cancel_btn.Name = "cancel_btn"
        Me.cancel_btn.UseVisualStyleBackColor = True
        '
        'servings_nbox
        '
        Me.servings_nbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.servings_nbox, "servings_nbox")
        Me.servings_nbox.Name = "servings_nbox"
        '
        'save_btn
        '
        resources.ApplyResources(Me.save_btn, "save_btn")
        Me.save_btn.Name = "save_btn"
        Me.save_btn.UseVisualStyleBackColor = True
        '
        'level_cbox
        '
        Me.level_cbox.BackColor = System.Drawing.SystemColors.Window
        Me.level_cbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.level_cbox, "level_cbox")
        Me.level_cbox.FormattingEnabled = True
        Me.level_cbox.Items.AddRange(New Object() {resources.GetString("level_cbox.Items"), resources.GetString("level_cbox.Items1"), resources.GetString("level_cbox.Items2"), resources.GetString("level_cbox.Items3"), resources.GetString("level_cbox.Items4")})
        Me.level_cbox.Name = "level_cbox"
        '
        'name_tbox
        '
        Me.name_tbox.BackColor = System.Drawing.Color.White
        Me.name_tbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.name_tbox, "name_tbox")
        Me.name_tbox.Name = "name_tbox"
        '
        'categories_tbox
        '
        Me.categories_tbox.BackColor = System.Drawing.Color.Gainsboro
        Me.categories_tbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.categories_tbox, "categories_tbox")
        Me.categories_tbox.Name = "categories_tbox"
        Me.categories_tbox.ReadOnly = True
        '
        'level_lbl
        '
        resources.ApplyResources(Me.level_lbl, "level_lbl")
        Me.level_lbl.Name = "level_lbl"
        '
        'categories_lbl
        '
        resources.ApplyResources(Me.categories_lbl, "categories_lbl")
        Me.categories_lbl.Name = "categories_lbl"
        '
        'servings_lbl
        '
        resources.ApplyResources(Me.servings_lbl, "servings_lbl")
        Me.servings_lbl.Name = "servings_lbl"
        '
        'prep_lbl
        '
        resources.ApplyResources(Me.prep_lbl, "prep_lbl")
        Me.prep_lbl.Name = "prep_lbl"
        '
        'total_lbl
        '
        resources.ApplyResources(Me.total_lbl, "total_lbl")
        Me.total_lbl.Name = "total_lbl"
        '
        'cook_lbl
        '
        resources.ApplyResources(Me.cook_lbl, "cook_lbl")
        Me.cook_lbl.Name = "cook_lbl"
        '
        'new_recipe_form
        '
        Me.AllowDrop = True
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.categories_panel)
        Me.Controls.Add(Me.other_category_tbox)
        Me.Controls.Add(Me.other_lbl)
        Me.Controls.Add(Me.name_lbl)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.picture_box)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cancel_btn)
        Me.Controls.Add(Me.servings_nbox)
        Me.Controls.Add(Me.save_btn)
        Me.Controls.Add(Me.level_cbox)
        Me.Controls.Add(Me.name_tbox)
        Me.Controls.Add(Me.categories_tbox)
        Me.Controls.Add(Me.level_lbl)
        Me.Controls.Add(Me.categories_lbl)
        Me.Controls.Add(Me.servings_lbl)
        Me.Controls.Add(Me.prep_lbl)
        Me.Controls.Add(Me.total_lbl)
        Me.Controls.Add(Me.cook_lbl)
        Me.Name = "new_recipe_form"
        Me.categories_panel.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.ingredients_tab.ResumeLayout(False)
        Me.directions_tab.ResumeLayout(False)
        Me.equipment_tab.ResumeLayout(False)
        Me.nutritions_tab.ResumeLayout(False)
        Me.notes_tab.ResumeLayout(False)
        CType(Me.picture_box, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cook_hour_nbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cook_min_nbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prep_min_nbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prep_hour_nbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.servings_nbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents categories_panel As System.Windows.Forms.Panel
    Friend WithEvents cencel_categories_btn As System.Windows.Forms.Button
    Friend WithEvents ok_categories_btn As System.Windows.Forms.Button
    Friend WithEvents categories_clbox As System.Windows.Forms.CheckedListBox
    Friend WithEvents other_category_tbox As System.Windows.Forms.TextBox
    Friend WithEvents dots0_lbl As System.Windows.Forms.Label
    Friend WithEvents other_lbl As System.Windows.Forms.Label
    Friend WithEvents open_pic_dialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents name_lbl As System.Windows.Forms.Label
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents ingredients_tab As System.Windows.Forms.TabPage
    Friend WithEvents ingredients_rtbox As System.Windows.Forms.RichTextBox
    Friend WithEvents directions_tab As System.Windows.Forms.TabPage
    Friend WithEvents directions_rtbox As System.Windows.Forms.RichTextBox
    Friend WithEvents equipment_tab As System.Windows.Forms.TabPage
    Friend WithEvents equipment_rtbox As System.Windows.Forms.RichTextBox
    Friend WithEvents nutritions_tab As System.Windows.Forms.TabPage
    Friend WithEvents nutrition_rtbox As System.Windows.Forms.RichTextBox
    Friend WithEvents notes_tab As System.Windows.Forms.TabPage
    Friend WithEvents notes_rtbox As System.Windows.Forms.RichTextBox
    Friend WithEvents picture_box As System.Windows.Forms.PictureBox
    Friend WithEvents cook_hour_nbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents dots1_lbl As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cook_min_nbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents prep_min_nbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents prep_hour_nbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents time_hour_lbl As System.Windows.Forms.Label
    Friend WithEvents dots2_lbl As System.Windows.Forms.Label
    Friend WithEvents time_min_lbl As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cancel_btn As System.Windows.Forms.Button
    Friend WithEvents servings_nbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents save_btn As System.Windows.Forms.Button
    Friend WithEvents level_cbox As System.Windows.Forms.ComboBox
    Friend WithEvents name_tbox As System.Windows.Forms.TextBox
    Friend WithEvents categories_tbox As System.Windows.Forms.TextBox
    Friend WithEvents level_lbl As System.Windows.Forms.Label
    Friend WithEvents categories_lbl As System.Windows.Forms.Label
    Friend WithEvents servings_lbl As System.Windows.Forms.Label
    Friend WithEvents prep_lbl As System.Windows.Forms.Label
    Friend WithEvents total_lbl As System.Windows.Forms.Label
    Friend WithEvents cook_lbl As System.Windows.Forms.Label
End Class
