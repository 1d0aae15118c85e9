<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Op_list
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Op_list))
        Me.OP_LIST_TXT = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'OP_LIST_TXT
        '
        Me.OP_LIST_TXT.Location = New System.Drawing.Point(10, 9)
        Me.OP_LIST_TXT.Multiline = True
        Me.OP_LIST_TXT.Name = "OP_LIST_TXT"
        Me.OP_LIST_TXT.Size = New System.Drawing.Size(160, 261)
        Me.OP_LIST_TXT.TabIndex = 0
        '
        'Op_list
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(180, 280)
        Me.Controls.Add(Me.OP_LIST_TXT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Op_list"
        Me.Text = "List of operators"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OP_LIST_TXT As System.Windows.Forms.TextBox
End Class
