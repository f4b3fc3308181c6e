''' <summary>
''' Declares the Options_form window class, whose body adds no members.
''' </summary>
Public Class Options_form

End Class
