<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class New_window_recipe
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
        Me.nw_resipe_html_wb = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'nw_resipe_html_wb
        '
        Me.nw_resipe_html_wb.Location = New System.Drawing.Point(5, 0)
        Me.nw_resipe_html_wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.nw_resipe_html_wb.Name = "nw_resipe_html_wb"
        Me.nw_resipe_html_wb.ScrollBarsEnabled = False
        Me.nw_resipe_html_wb.Size = New System.Drawing.Size(647, 156)
        Me.nw_resipe_html_wb.TabIndex = 2
        '
        'New_window_recipe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(659, 361)
        Me.Controls.Add(Me.nw_resipe_html_wb)
        Me.MinimumSize = New System.Drawing.Size(500, 400)
        Me.Name = "New_window_recipe"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recipe"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents nw_resipe_html_wb As System.Windows.Forms.WebBrowser

End Class
