<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InstallMods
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InstallMods))
        Me.GTAFolder = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GTAFolderNames = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ScriptsFolderNames = New System.Windows.Forms.ListBox()
        Me.ScriptsFolder = New System.Windows.Forms.ListBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.AddinsFolderNames = New System.Windows.Forms.ListBox()
        Me.AddinsFolder = New System.Windows.Forms.ListBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'GTAFolder
        '
        Me.GTAFolder.FormattingEnabled = True
        Me.GTAFolder.Location = New System.Drawing.Point(12, 27)
        Me.GTAFolder.Name = "GTAFolder"
        Me.GTAFolder.Size = New System.Drawing.Size(158, 30)
        Me.GTAFolder.TabIndex = 0
        Me.GTAFolder.Visible = False
        '
        'Button1
        '
        Me.Button1.AllowDrop = True
        Me.Button1.Location = New System.Drawing.Point(84, 193)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 25)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Add file"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GTAFolderNames
        '
        Me.GTAFolderNames.AllowDrop = True
        Me.GTAFolderNames.FormattingEnabled = True
        Me.GTAFolderNames.Location = New System.Drawing.Point(12, 27)
        Me.GTAFolderNames.Name = "GTAFolderNames"
        Me.GTAFolderNames.Size = New System.Drawing.Size(158, 160)
        Me.GTAFolderNames.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.AllowDrop = True
        Me.Button2.Location = New System.Drawing.Point(269, 193)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 25)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Add file"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ScriptsFolderNames
        '
        Me.ScriptsFolderNames.FormattingEnabled = True
        Me.ScriptsFolderNames.Location = New System.Drawing.Point(197, 27)
        Me.ScriptsFolderNames.Name = "ScriptsFolderNames"
        Me.ScriptsFolderNames.Size = New System.Drawing.Size(158, 160)
        Me.ScriptsFolderNames.TabIndex = 5
        '
        'ScriptsFolder
        '
        Me.ScriptsFolder.FormattingEnabled = True
        Me.ScriptsFolder.Location = New System.Drawing.Point(197, 27)
        Me.ScriptsFolder.Name = "ScriptsFolder"
        Me.ScriptsFolder.Size = New System.Drawing.Size(158, 30)
        Me.ScriptsFolder.TabIndex = 3
        Me.ScriptsFolder.Visible = False
        '
        'Button3
        '
        Me.Button3.AllowDrop = True
        Me.Button3.Location = New System.Drawing.Point(463, 193)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(86, 25)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Add file"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'AddinsFolderNames
        '
        Me.AddinsFolderNames.FormattingEnabled = True
        Me.AddinsFolderNames.Location = New System.Drawing.Point(391, 27)
        Me.AddinsFolderNames.Name = "AddinsFolderNames"
        Me.AddinsFolderNames.Size = New System.Drawing.Size(158, 160)
        Me.AddinsFolderNames.TabIndex = 8
        '
        'AddinsFolder
        '
        Me.AddinsFolder.FormattingEnabled = True
        Me.AddinsFolder.Location = New System.Drawing.Point(391, 27)
        Me.AddinsFolder.Name = "AddinsFolder"
        Me.AddinsFolder.Size = New System.Drawing.Size(158, 30)
        Me.AddinsFolder.TabIndex = 6
        Me.AddinsFolder.Visible = False
        '
        'Button4
        '
        Me.Button4.AllowDrop = True
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(12, 193)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 25)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Remove file"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.AllowDrop = True
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(197, 193)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(66, 25)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "Remove file"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.AllowDrop = True
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(391, 193)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(66, 25)
        Me.Button6.TabIndex = 11
        Me.Button6.Text = "Remove file"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.AllowDrop = True
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(324, 238)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(225, 32)
        Me.Button7.TabIndex = 12
        Me.Button7.Text = "Install"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AllowDrop = True
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Install to GTA V directory:"
        '
        'Label2
        '
        Me.Label2.AllowDrop = True
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(198, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Install to Scripts directory:"
        '
        'Label3
        '
        Me.Label3.AllowDrop = True
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(392, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Install to Addins directory:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(84, 245)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(234, 20)
        Me.TextBox1.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AllowDrop = True
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 246)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Mod name:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'InstallMods
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 282)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.AddinsFolderNames)
        Me.Controls.Add(Me.AddinsFolder)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ScriptsFolderNames)
        Me.Controls.Add(Me.ScriptsFolder)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GTAFolderNames)
        Me.Controls.Add(Me.GTAFolder)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(577, 321)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(577, 321)
        Me.Name = "InstallMods"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Install mod"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GTAFolder As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GTAFolderNames As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ScriptsFolderNames As System.Windows.Forms.ListBox
    Friend WithEvents ScriptsFolder As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents AddinsFolderNames As System.Windows.Forms.ListBox
    Friend WithEvents AddinsFolder As System.Windows.Forms.ListBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
