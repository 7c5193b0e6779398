<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewModToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditLocalizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Clean_BT = New System.Windows.Forms.Button()
        Me.BFBuilderMunge_BT = New System.Windows.Forms.Button()
        Me.ModID_CB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MungeProgram_CB = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SideBuilder_CLB = New System.Windows.Forms.CheckedListBox()
        Me.InterfaceMunge_BT = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Tools_CB = New System.Windows.Forms.ComboBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Compile_CBL = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.OutputLogClear_BT = New System.Windows.Forms.Button()
        Me.OutputLog_RTB = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(743, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewModToolStripMenuItem, Me.EditLocalizationToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewModToolStripMenuItem
        '
        Me.NewModToolStripMenuItem.Name = "NewModToolStripMenuItem"
        Me.NewModToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.NewModToolStripMenuItem.Text = "New Mod"
        '
        'EditLocalizationToolStripMenuItem
        '
        Me.EditLocalizationToolStripMenuItem.Name = "EditLocalizationToolStripMenuItem"
        Me.EditLocalizationToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.EditLocalizationToolStripMenuItem.Text = "Edit Localization"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Clean_BT)
        Me.GroupBox1.Controls.Add(Me.BFBuilderMunge_BT)
        Me.GroupBox1.Controls.Add(Me.ModID_CB)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.MungeProgram_CB)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 76)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "BF Builder"
        '
        'Clean_BT
        '
        Me.Clean_BT.Location = New System.Drawing.Point(227, 43)
        Me.Clean_BT.Name = "Clean_BT"
        Me.Clean_BT.Size = New System.Drawing.Size(75, 22)
        Me.Clean_BT.TabIndex = 5
        Me.Clean_BT.Text = "Clean"
        Me.Clean_BT.UseVisualStyleBackColor = True
        '
        'BFBuilderMunge_BT
        '
        Me.BFBuilderMunge_BT.Location = New System.Drawing.Point(227, 17)
        Me.BFBuilderMunge_BT.Name = "BFBuilderMunge_BT"
        Me.BFBuilderMunge_BT.Size = New System.Drawing.Size(75, 21)
        Me.BFBuilderMunge_BT.TabIndex = 4
        Me.BFBuilderMunge_BT.Text = "Munge"
        Me.BFBuilderMunge_BT.UseVisualStyleBackColor = True
        '
        'ModID_CB
        '
        Me.ModID_CB.FormattingEnabled = True
        Me.ModID_CB.Location = New System.Drawing.Point(98, 44)
        Me.ModID_CB.Name = "ModID_CB"
        Me.ModID_CB.Size = New System.Drawing.Size(122, 21)
        Me.ModID_CB.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Mod ID:"
        '
        'MungeProgram_CB
        '
        Me.MungeProgram_CB.FormattingEnabled = True
        Me.MungeProgram_CB.Items.AddRange(New Object() {"64 Bit Munge", "Standard Munge", "Windows 7 Munge", "Windows 8 Munge", "Sound Munge", "Sound Munge DIR"})
        Me.MungeProgram_CB.Location = New System.Drawing.Point(98, 17)
        Me.MungeProgram_CB.Name = "MungeProgram_CB"
        Me.MungeProgram_CB.Size = New System.Drawing.Size(122, 21)
        Me.MungeProgram_CB.TabIndex = 1
        Me.MungeProgram_CB.Text = "Windows 8 Munge"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Munge Program:"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(681, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 24)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "New Mod"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SideBuilder_CLB)
        Me.GroupBox2.Controls.Add(Me.InterfaceMunge_BT)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 111)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 124)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Side and Interface Builder"
        '
        'SideBuilder_CLB
        '
        Me.SideBuilder_CLB.FormattingEnabled = True
        Me.SideBuilder_CLB.Location = New System.Drawing.Point(10, 44)
        Me.SideBuilder_CLB.Name = "SideBuilder_CLB"
        Me.SideBuilder_CLB.Size = New System.Drawing.Size(292, 64)
        Me.SideBuilder_CLB.TabIndex = 9
        '
        'InterfaceMunge_BT
        '
        Me.InterfaceMunge_BT.Location = New System.Drawing.Point(10, 16)
        Me.InterfaceMunge_BT.Name = "InterfaceMunge_BT"
        Me.InterfaceMunge_BT.Size = New System.Drawing.Size(210, 22)
        Me.InterfaceMunge_BT.TabIndex = 8
        Me.InterfaceMunge_BT.Text = "Munge Interface Builder"
        Me.InterfaceMunge_BT.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(227, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 22)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Munge"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button9)
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.Tools_CB)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 241)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(315, 75)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tools"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(10, 43)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(211, 22)
        Me.Button9.TabIndex = 11
        Me.Button9.Text = "Browse for a New Tool..."
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(227, 43)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 22)
        Me.Button8.TabIndex = 10
        Me.Button8.Text = "Delete Tool"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Tools_CB
        '
        Me.Tools_CB.FormattingEnabled = True
        Me.Tools_CB.Location = New System.Drawing.Point(98, 17)
        Me.Tools_CB.Name = "Tools_CB"
        Me.Tools_CB.Size = New System.Drawing.Size(122, 21)
        Me.Tools_CB.TabIndex = 9
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(227, 15)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 22)
        Me.Button7.TabIndex = 9
        Me.Button7.Text = "Open Tool"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Tool:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.Compile_CBL)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 322)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(315, 152)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Compile"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(10, 119)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(292, 22)
        Me.Button10.TabIndex = 12
        Me.Button10.Text = "Compile Selected Into Addon"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Compile_CBL
        '
        Me.Compile_CBL.FormattingEnabled = True
        Me.Compile_CBL.Items.AddRange(New Object() {"BF Builder", "Interface", "Addme"})
        Me.Compile_CBL.Location = New System.Drawing.Point(10, 19)
        Me.Compile_CBL.Name = "Compile_CBL"
        Me.Compile_CBL.Size = New System.Drawing.Size(292, 94)
        Me.Compile_CBL.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.OutputLogClear_BT)
        Me.GroupBox5.Controls.Add(Me.OutputLog_RTB)
        Me.GroupBox5.Location = New System.Drawing.Point(335, 28)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(396, 446)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Output Log"
        '
        'OutputLogClear_BT
        '
        Me.OutputLogClear_BT.Location = New System.Drawing.Point(7, 413)
        Me.OutputLogClear_BT.Name = "OutputLogClear_BT"
        Me.OutputLogClear_BT.Size = New System.Drawing.Size(383, 22)
        Me.OutputLogClear_BT.TabIndex = 13
        Me.OutputLogClear_BT.Text = "Clear"
        Me.OutputLogClear_BT.UseVisualStyleBackColor = True
        '
        'OutputLog_RTB
        '
        Me.OutputLog_RTB.Location = New System.Drawing.Point(7, 20)
        Me.OutputLog_RTB.Name = "OutputLog_RTB"
        Me.OutputLog_RTB.Size = New System.Drawing.Size(383, 387)
        Me.OutputLog_RTB.TabIndex = 0
        Me.OutputLog_RTB.Text = ""
        '
        'Timer1
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 486)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Visual Munge SWBF1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BFBuilderMunge_BT As Button
    Friend WithEvents ModID_CB As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents MungeProgram_CB As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Clean_BT As Button
    Friend WithEvents NewModToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button3 As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button4 As Button
    Friend WithEvents InterfaceMunge_BT As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Tools_CB As ComboBox
    Friend WithEvents Button7 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Button10 As Button
    Friend WithEvents Compile_CBL As CheckedListBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents OutputLog_RTB As RichTextBox
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SideBuilder_CLB As CheckedListBox
    Friend WithEvents OutputLogClear_BT As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents EditLocalizationToolStripMenuItem As ToolStripMenuItem
End Class
