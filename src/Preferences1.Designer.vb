<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences1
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
        Me.CheckBox001 = New System.Windows.Forms.CheckBox()
        Me.CheckBox005 = New System.Windows.Forms.CheckBox()
        Me.CheckBox006 = New System.Windows.Forms.CheckBox()
        Me.CheckBox007 = New System.Windows.Forms.CheckBox()
        Me.CheckBox008 = New System.Windows.Forms.CheckBox()
        Me.CheckBox009 = New System.Windows.Forms.CheckBox()
        Me.CheckBox010 = New System.Windows.Forms.CheckBox()
        Me.CheckBox015 = New System.Windows.Forms.CheckBox()
        Me.Label002 = New System.Windows.Forms.Label()
        Me.PathBox002 = New System.Windows.Forms.TextBox()
        Me.Label003 = New System.Windows.Forms.Label()
        Me.PathBox003 = New System.Windows.Forms.TextBox()
        Me.Label004 = New System.Windows.Forms.Label()
        Me.FormatBox004 = New System.Windows.Forms.ComboBox()
        Me.OkayButton1 = New System.Windows.Forms.Button()
        Me.CancelButton1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CheckBox001
        '
        Me.CheckBox001.Location = New System.Drawing.Point(12, 12)
        Me.CheckBox001.Name = "CheckBox001"
        Me.CheckBox001.Size = New System.Drawing.Size(396, 20)
        Me.CheckBox001.TabIndex = 0
        Me.CheckBox001.Text = "Open web pages without asking"
        Me.CheckBox001.UseVisualStyleBackColor = True
        '
        'CheckBox005
        '
        Me.CheckBox005.Location = New System.Drawing.Point(12, 36)
        Me.CheckBox005.Name = "CheckBox005"
        Me.CheckBox005.Size = New System.Drawing.Size(396, 20)
        Me.CheckBox005.TabIndex = 1
        Me.CheckBox005.Text = "Restore the saved window size at start"
        Me.CheckBox005.UseVisualStyleBackColor = True
        '
        'CheckBox006
        '
        Me.CheckBox006.Location = New System.Drawing.Point(12, 60)
        Me.CheckBox006.Name = "CheckBox006"
        Me.CheckBox006.Size = New System.Drawing.Size(396, 20)
        Me.CheckBox006.TabIndex = 2
        Me.CheckBox006.Text = "Sort the colors after a scan"
        Me.CheckBox006.UseVisualStyleBackColor = True
        '
        'CheckBox007
        '
        Me.CheckBox007.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox007.Name = "CheckBox007"
        Me.CheckBox007.Size = New System.Drawing.Size(396, 20)
        Me.CheckBox007.TabIndex = 3
        Me.CheckBox007.Text = "Delete a swatch collection whatever the answer"
        Me.CheckBox007.UseVisualStyleBackColor = True
        '
        'CheckBox008
        '
        Me.CheckBox008.Location = New System.Drawing.Point(12, 108)
        Me.CheckBox008.Name = "CheckBox008"
        Me.CheckBox008.Size = New System.Drawing.Size(396, 20)
        Me.CheckBox008.TabIndex = 4
        Me.CheckBox008.Text = "Close the Colors window without asking"
        Me.CheckBox008.UseVisualStyleBackColor = True
        '
        'CheckBox009
        '
        Me.CheckBox009.Location = New System.Drawing.Point(12, 132)
        Me.CheckBox009.Name = "CheckBox009"
        Me.CheckBox009.Size = New System.Drawing.Size(396, 20)
        Me.CheckBox009.TabIndex = 5
        Me.CheckBox009.Text = "Delete or clear colors from the Colors menu without asking"
        Me.CheckBox009.UseVisualStyleBackColor = True
        '
        'CheckBox010
        '
        Me.CheckBox010.Location = New System.Drawing.Point(12, 156)
        Me.CheckBox010.Name = "CheckBox010"
        Me.CheckBox010.Size = New System.Drawing.Size(396, 20)
        Me.CheckBox010.TabIndex = 6
        Me.CheckBox010.Text = "The Colors window follows the main window"
        Me.CheckBox010.UseVisualStyleBackColor = True
        '
        'CheckBox015
        '
        Me.CheckBox015.Location = New System.Drawing.Point(12, 180)
        Me.CheckBox015.Name = "CheckBox015"
        Me.CheckBox015.Size = New System.Drawing.Size(396, 20)
        Me.CheckBox015.TabIndex = 7
        Me.CheckBox015.Text = "Delete or clear colors in the Colors window without asking"
        Me.CheckBox015.UseVisualStyleBackColor = True
        '
        'Label002
        '
        Me.Label002.Location = New System.Drawing.Point(12, 210)
        Me.Label002.Name = "Label002"
        Me.Label002.Size = New System.Drawing.Size(396, 16)
        Me.Label002.TabIndex = 8
        Me.Label002.Text = "Folder the open dialogs start in:"
        '
        'PathBox002
        '
        Me.PathBox002.Location = New System.Drawing.Point(12, 228)
        Me.PathBox002.Name = "PathBox002"
        Me.PathBox002.Size = New System.Drawing.Size(396, 20)
        Me.PathBox002.TabIndex = 9
        '
        'Label003
        '
        Me.Label003.Location = New System.Drawing.Point(12, 256)
        Me.Label003.Name = "Label003"
        Me.Label003.Size = New System.Drawing.Size(396, 16)
        Me.Label003.TabIndex = 10
        Me.Label003.Text = "Export folder (empty: the Desktop):"
        '
        'PathBox003
        '
        Me.PathBox003.Location = New System.Drawing.Point(12, 274)
        Me.PathBox003.Name = "PathBox003"
        Me.PathBox003.Size = New System.Drawing.Size(396, 20)
        Me.PathBox003.TabIndex = 11
        '
        'Label004
        '
        Me.Label004.Location = New System.Drawing.Point(12, 305)
        Me.Label004.Name = "Label004"
        Me.Label004.Size = New System.Drawing.Size(100, 16)
        Me.Label004.TabIndex = 12
        Me.Label004.Text = "Export format:"
        '
        'FormatBox004
        '
        Me.FormatBox004.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormatBox004.Items.AddRange(New Object() {"BMP", "JPEG", "PNG", "TIFF"})
        Me.FormatBox004.Location = New System.Drawing.Point(120, 302)
        Me.FormatBox004.Name = "FormatBox004"
        Me.FormatBox004.Size = New System.Drawing.Size(100, 21)
        Me.FormatBox004.TabIndex = 13
        '
        'OkayButton1
        '
        Me.OkayButton1.Location = New System.Drawing.Point(252, 338)
        Me.OkayButton1.Name = "OkayButton1"
        Me.OkayButton1.Size = New System.Drawing.Size(75, 23)
        Me.OkayButton1.TabIndex = 14
        Me.OkayButton1.Text = "OK"
        Me.OkayButton1.UseVisualStyleBackColor = True
        '
        'CancelButton1
        '
        Me.CancelButton1.Location = New System.Drawing.Point(333, 338)
        Me.CancelButton1.Name = "CancelButton1"
        Me.CancelButton1.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton1.TabIndex = 15
        Me.CancelButton1.Text = "Cancel"
        Me.CancelButton1.UseVisualStyleBackColor = True
        '
        'Preferences1
        '
        Me.AcceptButton = Me.OkayButton1
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.CancelButton1
        Me.ClientSize = New System.Drawing.Size(420, 373)
        Me.Controls.Add(Me.CancelButton1)
        Me.Controls.Add(Me.OkayButton1)
        Me.Controls.Add(Me.FormatBox004)
        Me.Controls.Add(Me.Label004)
        Me.Controls.Add(Me.PathBox003)
        Me.Controls.Add(Me.Label003)
        Me.Controls.Add(Me.PathBox002)
        Me.Controls.Add(Me.Label002)
        Me.Controls.Add(Me.CheckBox015)
        Me.Controls.Add(Me.CheckBox010)
        Me.Controls.Add(Me.CheckBox009)
        Me.Controls.Add(Me.CheckBox008)
        Me.Controls.Add(Me.CheckBox007)
        Me.Controls.Add(Me.CheckBox006)
        Me.Controls.Add(Me.CheckBox005)
        Me.Controls.Add(Me.CheckBox001)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Preferences1"
        Me.Text = "Preferences1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox001 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox005 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox006 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox007 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox008 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox009 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox010 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox015 As System.Windows.Forms.CheckBox
    Friend WithEvents Label002 As System.Windows.Forms.Label
    Friend WithEvents PathBox002 As System.Windows.Forms.TextBox
    Friend WithEvents Label003 As System.Windows.Forms.Label
    Friend WithEvents PathBox003 As System.Windows.Forms.TextBox
    Friend WithEvents Label004 As System.Windows.Forms.Label
    Friend WithEvents FormatBox004 As System.Windows.Forms.ComboBox
    Friend WithEvents OkayButton1 As System.Windows.Forms.Button
    Friend WithEvents CancelButton1 As System.Windows.Forms.Button
End Class
