<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs the program in a working folder of its own, holding the data files of the build
''' output and an empty library Recipes, with a new main window; the program's forms are default
''' instances, so the tests run one at a time.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "cookbook_" & Guid.NewGuid().ToString("N"))
    Friend ReadOnly Property Forms As Global.Cook_Book_Pro.My.MyProject.MyForms = Global.Cook_Book_Pro.My.MyProject.Forms
    Protected ReadOnly Property Main As FCB = Forms.FCB

    Protected Sub New()
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Recipes"))
        For Each data_file In {"config.dll", "langs.dll", "layout.html"}
            Dim source As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, data_file)
            If IO.File.Exists(source) Then IO.File.Copy(source, IO.Path.Combine(folder, data_file))
        Next
        Environment.CurrentDirectory = folder
    End Sub

    ''' <summary>Shows the main window, as the start does, with this config file when one is given.</summary>
    Protected Function Start(Optional ByVal config As String = Nothing) As FCB
        If config IsNot Nothing Then IO.File.WriteAllText("config.dll", config)
        Main.Show()
        Application.DoEvents()
        Return Main
    End Function

    ''' <summary>Writes Recipes\name\name.txt with these lines.</summary>
    Protected Sub AddRecipe(ByVal name As String, ParamArray lines As String())
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Recipes", name))
        IO.File.WriteAllLines(IO.Path.Combine(folder, "Recipes", name, name & ".txt"), lines)
    End Sub

    Protected Function RecipeText(ByVal name As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(folder, "Recipes", name, name & ".txt"))
    End Function

    Protected Shared Function Names(ByVal window As FCB) As String()
        Return window.Recipes_list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Protected Shared Function Item(ByVal window As FCB, ByVal recipe As String) As ListViewItem
        Return window.Recipes_list.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = recipe)
    End Function

    Protected Sub Click(ByVal window As FCB, ByVal recipe As String)
        window.Recipes_list.FocusedItem = Item(window, recipe)
        Item(window, recipe).Selected = True
        Fire(window.Recipes_list, "OnClick", EventArgs.Empty)
    End Sub

    Protected Function SavePicture(ByVal color As Color, ByVal path As String) As String
        path = IO.Path.Combine(folder, path)
        Using picture As New Bitmap(60, 40)
            Graphics.FromImage(picture).Clear(color)
            picture.Save(path)
        End Using
        Return path
    End Function

    ''' <summary>Drops the data on the control, as a drag from another program does.</summary>
    Protected Shared Sub Drop(ByVal target As Control, ByVal data As DataObject)
        Dim args As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Fire(target, "OnDragEnter", args)
        Fire(target, "OnDragDrop", args)
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a user's input does.</summary>
    Protected Shared Sub Fire(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
        Application.DoEvents()
    End Sub

    Protected Sub PressKey(ByVal box As Control, ByVal key As Char)
        Fire(box, "OnKeyPress", New KeyPressEventArgs(key))
    End Sub

    ''' <summary>
    ''' Clicks the button of this text in the dialogs that the action opens (a message box, a file
    ''' or folder browser), from a timer that ticks in the dialog's own loop until the action ends,
    ''' and returns the first message box's text.
    ''' </summary>
    Protected Function Answering(ByVal button As String, ByVal action As Action) As String
        Dim shown As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    Dim found As Button = If(dialog.Modal, FindButton(dialog, button), Nothing)
                    If found IsNot Nothing Then
                        Dim text = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                        If text IsNot Nothing AndAlso shown Is Nothing Then shown = text.GetValue(dialog)
                        found.PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Application.DoEvents()
        Return shown
    End Function

    Private Shared Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each child As Control In parent.Controls
            Dim found As Button = If(TypeOf child Is Button AndAlso child.Text = text, child, FindButton(child, text))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.new_recipe_form = Nothing
        Forms.Rename_box = Nothing
        Forms.About_Form = Nothing
        Forms.FCB = Nothing
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        IO.Directory.Delete(folder, True)
    End Sub
End Class
