' A Windows form creates or edits one recipe, stored as a folder named after the recipe that holds
' a name.txt file of key='''value''' lines and an optional cover.jpg. On load it copies layout
' direction and categories from FCB and, in edit mode, fills every field from the recipe's text
' file through subroutines.read_file and get_info. A picture comes from a file dialog, a dropped
' file or a dragged link that is downloaded. Saving validates the name, writes the text file and
' cover, adds new categories to FCB, reloads the library and closes; the save_and_exit flag
' decides whether FormClosing asks for confirmation.
Imports System.IO
Imports System.Net
Public Class new_recipe_form

    ''' <summary>
    ''' Set by DragEnter to "file" or "link" and read by DragDrop to pick how the image is fetched;
    ''' it stays "" until a drag first enters the picture box.
    ''' </summary>
    Private img_source As String = ""
    ''' <summary>
    ''' Becomes True only after a successful save, so that the close that follows skips the
    ''' confirmation prompt.
    ''' </summary>
    Private save_and_exit As Boolean = False
    ''' <summary>
    ''' Filled only when edit mode reads the recipe file; save_recipe compares it with the name box
    ''' to detect a rename and uses it to find the old folder.
    ''' </summary>
    Public opend_recipe_name As String = ""
    Public cancel_massage As String = "Are you sure you what to exit WITHOUT saving?"
    Public cancel_title As String = "Exit without saving?"
    ''' <summary>
    ''' 1 when the two minute boxes add up to 60 or more, else 0; both time handlers add it to the
    ''' hour label.
    ''' </summary>
    Dim extra_hour As Integer = 0

    ''' <summary>
    ''' Editable fields get lbl_color, while categories_tbox and level_cbox get disable_color.
    ''' </summary>
    Friend Sub change_color_theme(ByVal bg As Color, ByVal lbl_color As Color, ByVal disable_color As Color)
        Me.BackColor = bg
        name_tbox.BackColor = lbl_color
        categories_tbox.BackColor = disable_color
        other_category_tbox.BackColor = lbl_color
        level_cbox.BackColor = disable_color
        servings_nbox.BackColor = lbl_color
        prep_hour_nbox.BackColor = lbl_color
        prep_min_nbox.BackColor = lbl_color
        cook_hour_nbox.BackColor = lbl_color
        cook_min_nbox.BackColor = lbl_color
        ingredients_rtbox.BackColor = lbl_color
        directions_rtbox.BackColor = lbl_color
        equipment_rtbox.BackColor = lbl_color
        nutrition_rtbox.BackColor = lbl_color
        notes_rtbox.BackColor = lbl_color


    End Sub

    Private Sub new_recipe_form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If save_and_exit = False Then
            ' Only a Yes answer lets the close go on; any other answer sets e.Cancel and keeps the
            ' form open.
            Dim result As MsgBoxResult = MsgBox(cancel_massage, MsgBoxStyle.YesNo + MsgBoxStyle.Question, cancel_title)
            If result = MsgBoxResult.Cancel Or result = MsgBoxResult.No Then
                e.Cancel = True 'continue editng if ok dont pressed
            End If
        End If

    End Sub

    Private Sub new_recipe_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cookbook_symbol
        ' Layout direction is mirrored from the main form before the editor's texts are switched
        ' to the current language.
        Me.RightToLeft = FCB.RightToLeft
        Me.RightToLeftLayout = FCB.RightToLeftLayout
        TabControl.RightToLeft = FCB.RightToLeft
        TabControl.RightToLeftLayout = FCB.RightToLeftLayout
        subroutines.switch_language_recipe_editor()
        Me.Focus() 'this is important if comobox have focus it's blcoks the drop functin
        picture_box.AllowDrop = True
        load_categoris()
        Call edit_mode_fill_fields()
        ' Brought to the front so the category checklist covers the other controls whenever
        ' PictureBox1_Click shows it.
        categories_panel.BringToFront()

    End Sub

    ''' <summary>
    ''' The checklist is cleared first, so calling this again does not duplicate entries.
    ''' </summary>
    Private Sub load_categoris()
        categories_clbox.Items.Clear()
        For Each item As Object In FCB.Category_list.Items
            categories_clbox.Items.Add(item)
        Next

    End Sub

    Private Sub picture_box_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picture_box.Click
        ' Any failure to open or decode the chosen file is swallowed and leaves the previous
        ' picture in place.
        Try
            If open_pic_dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' A copy is shown, so the picture can still be saved after the file is closed.
                Using fs As New FileStream(open_pic_dialog.FileName, FileMode.Open, FileAccess.Read), picked As Image = Drawing.Bitmap.FromStream(fs)
                    picture_box.Image = New Bitmap(picked)
                End Using
                ' Zoom keeps the whole picture visible at its aspect ratio; it is set only after
                ' an image was loaded.
                picture_box.SizeMode = PictureBoxSizeMode.Zoom
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handles both hour boxes and reuses the extra_hour carry last computed by the minute handler.
    ''' </summary>
    Private Sub prep_hour_nbox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles prep_hour_nbox.ValueChanged, cook_hour_nbox.ValueChanged
        time_hour_lbl.Text = prep_hour_nbox.Value + cook_hour_nbox.Value + extra_hour
    End Sub

    ''' <summary>
    ''' Only one 60 is carried: prep 40 and cook 35 make 75, so the minute label shows 15 and the
    ''' hour label gets one extra hour.
    ''' </summary>
    Private Sub cook_min_nbox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cook_min_nbox.ValueChanged, prep_min_nbox.ValueChanged
        Dim total_min As Integer = prep_min_nbox.Value + cook_min_nbox.Value
        If total_min >= 60 Then
            total_min -= 60
            extra_hour = 1
        Else
            extra_hour = 0
        End If
        time_hour_lbl.Text = prep_hour_nbox.Value + cook_hour_nbox.Value + extra_hour
        time_min_lbl.Text = total_min

    End Sub

    Private Sub picture_box_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picture_box.DragDrop
        If img_source = "file" Then
            ' Only the first dropped path is used; File.Exists is false for a folder, so dropping
            ' a directory does nothing.
            Dim filenames As String() = e.Data.GetData(DataFormats.FileDrop)
            If IO.File.Exists(filenames(0)) Then
                Try
                    Using fs As New FileStream(filenames(0), FileMode.Open, FileAccess.Read), dropped As Image = Drawing.Bitmap.FromStream(fs)
                        picture_box.Image = New Bitmap(dropped)
                    End Using
                    picture_box.SizeMode = PictureBoxSizeMode.Zoom
                Catch ex As Exception
                End Try
            End If

        ElseIf img_source = "link" Then
            ' The link path reads the dragged text as a URL; if no text is present the value is
            ' Nothing, which GetImageFromURL treats as blank.
            Dim img_link As String = e.Data.GetData("System.String")
            Dim img As Image = GetImageFromURL(img_link)
            If Not IsNothing(img) Then
                picture_box.Image = img
                picture_box.SizeMode = PictureBoxSizeMode.Zoom
            End If
        End If
    End Sub

    Private Sub picture_box_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picture_box.DragEnter
        ' Errors while inspecting the drag data are ignored, leaving the previous effect and
        ' source.
        On Error Resume Next
        ' Any drag that carries no files is treated as a link, even if its text is not a URL.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
            img_source = "file"
        Else
            e.Effect = DragDropEffects.Link
            img_source = "link"
        End If

    End Sub

    'This function takes an url and returns an Image.
    Private Function GetImageFromURL(ByVal url As String) As Image

        ' Stays Nothing for a blank URL or whenever the request or image decoding throws, since
        ' the exception is swallowed; callers must check for Nothing.
        Dim img As Image = Nothing

        Try
            If Not String.IsNullOrWhiteSpace(url) Then
                'must be included in the begin of the sub
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                ' Creates a WebRequest of the specified URL. 
                Dim req As WebRequest = WebRequest.Create(url.Trim)
                ' Gets the response stream.
                Using wResponse As WebResponse = req.GetResponse()
                    Using stream As System.IO.Stream = wResponse.GetResponseStream(), downloaded As Image = Image.FromStream(stream)
                        ' The image is copied into a new Bitmap so it stays usable after the
                        ' response stream is disposed.
                        img = New Bitmap(downloaded)
                    End Using
                End Using
            End If

        Catch caught As Exception
        End Try

        Return img

    End Function

    ''' <summary>
    ''' Toggles the category checklist panel open or closed.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If categories_panel.Visible = True Then
            categories_panel.Visible = False
        Else
            categories_panel.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Joins the checked items with " , " and trims the trailing separator: checking A and B builds
    ''' "A , B , ", then the last three characters are cut to give "A , B"; with nothing checked the
    ''' box stays empty.
    ''' </summary>
    Private Sub ok_categories_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_categories_btn.Click
        categories_tbox.Text = ""
        For Each item In categories_clbox.CheckedItems
            categories_tbox.Text = categories_tbox.Text & item & " , "
        Next
        If categories_tbox.Text <> "" Then
            categories_tbox.Text = categories_tbox.Text.Substring(0, categories_tbox.Text.Length - 3)
        End If
        categories_panel.Visible = False

    End Sub

    Private Sub cencel_categories_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cencel_categories_btn.Click
        categories_panel.Visible = False

    End Sub

    ''' <summary>
    ''' Returns False, after a message, on any validation failure without writing anything; returns
    ''' True once the text file and any cover are written.
    ''' </summary>
    Private Function save_recipe() As Boolean
        If name_tbox.Text = "" Then
            MsgBox("You must add a name..", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' The name is the folder's and the file's name, so it takes no character that a file name
        ' can't hold.
        If name_tbox.Text.IndexOfAny("\/:*?""<>|".ToCharArray) >= 0 Then
            MsgBox("A name can't hold any of \ / : * ? "" < > |", MsgBoxStyle.Exclamation)
            Return False
        End If
        'the folder txt file name is the most impodent thing so be extra-carful how to sve there anew recipe

        'this is when new file or renam file

        Dim make_path As String = FCB.current_library_path & "\" & name_tbox.Text
        ' A new recipe is refused when a folder of that name already exists. Otherwise, when
        ' editing, a folder is created only on rename; an unchanged name writes into the existing
        ' folder.
        If FCB.new_mode = "new" Then
            If My.Computer.FileSystem.DirectoryExists(make_path) = True Then
                MsgBox("Racipe with this name already exist. please rename and save.", MsgBoxStyle.Exclamation)
                Return False
            Else
                My.Computer.FileSystem.CreateDirectory(make_path)
            End If
        Else
            If name_tbox.Text <> opend_recipe_name Then 'rename file...
                If My.Computer.FileSystem.DirectoryExists(make_path) = True Then
                    MsgBox("Racipe with this name already exist. please rename and save.", MsgBoxStyle.Exclamation)
                    Return False
                Else
                    My.Computer.FileSystem.CreateDirectory(make_path)
                    ' The new folder is created before the old one is removed with all its
                    ' contents, so only what is written below survives a rename, including the
                    ' cover.
                    ' With no recipe read (none selected, or no .txt) the old name is empty and
                    ' that path is the library itself, so nothing is deleted.
                    If opend_recipe_name <> "" Then My.Computer.FileSystem.DeleteDirectory(FCB.current_library_path & "\" & opend_recipe_name, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    ' Updated so that the edit-mode page refresh in save_btn_Click looks up the
                    ' renamed folder.
                    FCB.selected_recipe.name = name_tbox.Text
                End If
            End If
        End If

        Dim s As System.IO.StreamWriter
        ' False means overwrite, so the file is rewritten in full on every save.
        s = My.Computer.FileSystem.OpenTextFileWriter(make_path & "\" & name_tbox.Text & ".txt", False)

        s.WriteLine("name=" & "'''" & name_tbox.Text & "'''")
        ' New recipes get fixed defaults, while edits carry the stored flags and counters over
        ' from FCB.selected_recipe.
        If FCB.new_mode = "new" Then
            s.WriteLine("favorite=" & "'''" & "False" & "'''")
            s.WriteLine("meal=" & "'''" & "False" & "'''")
            s.WriteLine("collection=" & "'''" & "False" & "'''")
            s.WriteLine("prepared_count=" & "'''" & "0" & "'''")
            s.WriteLine("last_done_date=" & "'''" & "-" & "'''")
        Else 'this is not overwrite the user inputs
            s.WriteLine("favorite=" & "'''" & FCB.selected_recipe.in_favorite & "'''")
            s.WriteLine("meal=" & "'''" & FCB.selected_recipe.in_meal & "'''")
            s.WriteLine("collection=" & "'''" & FCB.selected_recipe.in_collection & "'''")
            s.WriteLine("prepared_count=" & "'''" & FCB.selected_recipe.prepared_count & "'''")
            s.WriteLine("last_done_date=" & "'''" & FCB.selected_recipe.last_prep_date & "'''")
        End If
        ' The categories line is written in pieces: "A , B" checked plus "C" typed gives
        ' categories='''A , B , C''' once the closing quotes below are written.
        s.Write("categories=" & "'''" & categories_tbox.Text)
        If other_category_tbox.Text <> "" Then
            If categories_tbox.Text <> "" Then
                s.Write(" , ")
            End If
            s.Write(other_category_tbox.Text)
            ' Each typed category, split on " , ", is added to the main category list.
            For Each item As String In Split(other_category_tbox.Text, " , ")
                FCB.Category_list.Items.Add(item)
            Next
            ' Turning Sorted off and on again makes the list sort the newly added items.
            FCB.Category_list.Sorted = False
            FCB.Category_list.Sorted = True
        End If

        s.WriteLine("'''")
        s.WriteLine("level=" & "'''" & level_cbox.Text & "'''")
        s.WriteLine("servings=" & "'''" & servings_nbox.Value.ToString & "'''")
        s.WriteLine("prep_hour=" & "'''" & prep_hour_nbox.Value.ToString & "'''")
        s.WriteLine("prep_min=" & "'''" & prep_min_nbox.Value.ToString & "'''")
        s.WriteLine("cook_hour=" & "'''" & cook_hour_nbox.Value.ToString & "'''")
        s.WriteLine("cook_min=" & "'''" & cook_min_nbox.Value.ToString & "'''")
        s.WriteLine("ingredients=" & "'''" & ingredients_rtbox.Text & "'''")
        s.WriteLine("directions=" & "'''" & directions_rtbox.Text & "'''")
        s.WriteLine("equipment=" & "'''" & equipment_rtbox.Text & "'''")
        s.WriteLine("nutrition=" & "'''" & nutrition_rtbox.Text & "'''")
        s.WriteLine("notes=" & "'''" & notes_rtbox.Text & "'''")
        s.Close()


        ' The picture counts as the placeholder when its size equals the click_or_drop resource's
        ' size, and then no cover is written or replaced.
        If picture_box.Image.Size <> My.Resources.click_or_drop.Size Then
            If My.Computer.FileSystem.FileExists(make_path & "\cover.jpg") = True Then
                'if file exist must overwrite in save... but <<<system.drawing.bitmap>>> dont release the file so have he clean the img from all fcb objesct b4 overwrite

                FCB.ImageList.Images.Clear()
                FCB.Recipes_list.Items.Clear()
                My.Computer.FileSystem.DeleteFile(make_path & "\cover.jpg")
            End If
            ' The cover is always saved as JPEG, whatever format the source image had.
            Using cover As Stream = File.Create(make_path & "\cover.jpg")
                picture_box.Image.Save(cover, Imaging.ImageFormat.Jpeg)
            End Using

        End If
        Return True

    End Function

    Private Sub save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_btn.Click
        ' On success the flag is set before Close so FormClosing does not prompt; on failure the
        ' form stays open for correction.
        Dim save_succes As Boolean = save_recipe()
        If save_succes = True Then
            save_and_exit = True
            Call subroutines.load_library()
            Me.Close()
        End If

        ' In edit mode the recipe page is rebuilt and shown whether or not the save succeeded,
        ' using the possibly renamed FCB.selected_recipe.name.
        If FCB.new_mode = "edit" Then

            Dim html_content As String
            html_content = subroutines.fill_recipe_page(FCB.selected_recipe.name)
            FCB.MainWebBrowser.Height = subroutines.culc_browser_height(html_content)

            subroutines.make_html_file_and_show(html_content)

        End If
    End Sub

    Private Sub cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_btn.Click
        ' Clearing the flag makes FormClosing ask before discarding the edits.
        save_and_exit = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing outside edit mode. If the text file is missing or cannot be read, the fields
    ''' keep their defaults and opend_recipe_name stays "".
    ''' </summary>
    Private Sub edit_mode_fill_fields()
        Dim read_result As String = ""
        If FCB.new_mode = "edit" Then

            If My.Computer.FileSystem.FileExists(FCB.current_library_path & "\" & FCB.selected_recipe.name & "\" & FCB.selected_recipe.name & ".txt") = True Then
                If subroutines.read_file(read_result, FCB.current_library_path & "\" & FCB.selected_recipe.name & "\" & FCB.selected_recipe.name & ".txt") = True Then
                    ' Text fields pass "" and the numeric fields below pass "0" as the first
                    ' argument of get_info.
                    name_tbox.Text = subroutines.get_info("", read_result, "name=")
                    opend_recipe_name = name_tbox.Text
                    categories_tbox.Text = subroutines.get_info("", read_result, "categories=")
                    level_cbox.Text = subroutines.get_info("", read_result, "level=")
                    ' The numbers are set as values: under Mono a number box's text is not read back
                    ' into its value.
                    servings_nbox.Value = subroutines.get_info("0", read_result, "servings=")
                    prep_hour_nbox.Value = subroutines.get_info("0", read_result, "prep_hour=")
                    prep_min_nbox.Value = subroutines.get_info("0", read_result, "prep_min=")
                    cook_hour_nbox.Value = subroutines.get_info("0", read_result, "cook_hour=")
                    cook_min_nbox.Value = subroutines.get_info("0", read_result, "cook_min=")

                    ingredients_rtbox.Text = subroutines.get_info("", read_result, "ingredients=")
                    directions_rtbox.Text = subroutines.get_info("", read_result, "directions=")
                    equipment_rtbox.Text = subroutines.get_info("", read_result, "equipment=")
                    nutrition_rtbox.Text = subroutines.get_info("", read_result, "nutrition=")
                    notes_rtbox.Text = subroutines.get_info("", read_result, "notes=")

                End If
            End If
            ' The cover is loaded even when the text file could not be read, and it is wrapped in
            ' a new Bitmap.
            picture_box.Image = New System.Drawing.Bitmap(subroutines.add_any_pictue_recipe(FCB.selected_recipe.name))
            picture_box.SizeMode = PictureBoxSizeMode.Zoom

        End If
    End Sub


End Class
