Public Class img_preview
    '*** the rate of opening animation by the viewed image form
    Const fade_rate As Integer = 10
    Dim x As Integer 'set the form's length to image's length
    Dim y As Integer 'set the form's width to image's width
    Private Sub img_preview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The picture is capped at 90% of the primary screen on each side. On a 1920-wide screen a
        ' 2000-pixel image gets x = 1728, so the window never covers the whole screen.
        If FCB.page_picture_box.Image.Width < Screen.PrimaryScreen.Bounds.Width * 0.9 Then
            x = FCB.page_picture_box.Image.Width
        Else
            x = Screen.PrimaryScreen.Bounds.Width * 0.9
        End If

        If FCB.page_picture_box.Image.Height < Screen.PrimaryScreen.Bounds.Height * 0.9 Then
            y = FCB.page_picture_box.Image.Height
        Else
            y = Screen.PrimaryScreen.Bounds.Height * 0.9
        End If
        ' The side scaled down more sets the scale of the other, so the picture keeps its shape.
        If x / FCB.page_picture_box.Image.Width < y / FCB.page_picture_box.Image.Height Then
            y = FCB.page_picture_box.Image.Height * x / FCB.page_picture_box.Image.Width
        Else
            x = FCB.page_picture_box.Image.Width * y / FCB.page_picture_box.Image.Height
        End If

        Me.ClientSize = New Size(x, y)
        ' The image stretches over the client area set above.
        Me.BackgroundImage = FCB.page_picture_box.Image
        Me.CenterToScreen()
        ' The fade is started from the timer, so it runs only after the form is shown at 10%
        ' opacity.
        opening_timer.Enabled = True

    End Sub

    Private Sub img_preview_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        fade_out()

    End Sub

    Private Sub img_preview_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Me.Close()
    End Sub

    Private Sub fade_in()

        ' Each step blocks the UI thread for 10 ms.
        For i As Double = 0 To 0.95 Step 0.05
            Me.Opacity += 0.05
            System.Threading.Thread.Sleep(fade_rate)
        Next
    End Sub

    Private Sub fade_out()

        For j As Double = 1 To 0.1 Step -0.05
            Me.Opacity -= 0.05
            System.Threading.Thread.Sleep(fade_rate)
        Next

    End Sub

    Private Sub opening_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opening_timer.Tick
        ' The timer is disabled first, so the fade runs only once.
        opening_timer.Enabled = False
        fade_in()
    End Sub
End Class
