<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputWindow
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ClearOutput_BT = New System.Windows.Forms.Button()
        Me.Output_RTB = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Output_RTB)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(596, 482)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Output"
        '
        'ClearOutput_BT
        '
        Me.ClearOutput_BT.Location = New System.Drawing.Point(13, 502)
        Me.ClearOutput_BT.Name = "ClearOutput_BT"
        Me.ClearOutput_BT.Size = New System.Drawing.Size(596, 23)
        Me.ClearOutput_BT.TabIndex = 1
        Me.ClearOutput_BT.Text = "Clear"
        Me.ClearOutput_BT.UseVisualStyleBackColor = True
        '
        'Output_RTB
        '
        Me.Output_RTB.Location = New System.Drawing.Point(7, 20)
        Me.Output_RTB.Name = "Output_RTB"
        Me.Output_RTB.Size = New System.Drawing.Size(583, 456)
        Me.Output_RTB.TabIndex = 0
        Me.Output_RTB.Text = ""
        '
        'OutputWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 529)
        Me.Controls.Add(Me.ClearOutput_BT)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "OutputWindow"
        Me.Text = "Output Window"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Output_RTB As RichTextBox
    Friend WithEvents ClearOutput_BT As Button
End Class
