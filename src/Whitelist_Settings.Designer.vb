<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Whitelist_Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Whitelist_Settings))
        Me.Whitelist_Text = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Whitelist_Text
        '
        Me.Whitelist_Text.Location = New System.Drawing.Point(12, 34)
        Me.Whitelist_Text.Multiline = True
        Me.Whitelist_Text.Name = "Whitelist_Text"
        Me.Whitelist_Text.Size = New System.Drawing.Size(189, 276)
        Me.Whitelist_Text.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(71, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Disabled"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Whitelist_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(211, 322)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Whitelist_Text)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Whitelist_Settings"
        Me.Text = "Whitelist"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Whitelist_Text As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
