<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaLSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaLSettings))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBoxPfad = New System.Windows.Forms.TextBox()
        Me.TextBoxMoney = New System.Windows.Forms.TextBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownNewMoney = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxMatch = New System.Windows.Forms.TextBox()
        Me.ComboBoxMatch = New System.Windows.Forms.ComboBox()
        Me.TextBoxTime = New System.Windows.Forms.TextBox()
        Me.ComboBoxTime = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxMarket = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxZurücksetzen = New System.Windows.Forms.ComboBox()
        Me.ComboBoxClassic = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGeld = New System.Windows.Forms.ComboBox()
        Me.TextBoxGeld = New System.Windows.Forms.TextBox()
        Me.TextBoxMarket = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReadmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownNewMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.ReadmeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(268, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.MenuToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "open ..."
        '
        'TextBoxPfad
        '
        Me.TextBoxPfad.Location = New System.Drawing.Point(383, 106)
        Me.TextBoxPfad.Name = "TextBoxPfad"
        Me.TextBoxPfad.Size = New System.Drawing.Size(63, 21)
        Me.TextBoxPfad.TabIndex = 1
        '
        'TextBoxMoney
        '
        Me.TextBoxMoney.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMoney.Location = New System.Drawing.Point(515, 217)
        Me.TextBoxMoney.Name = "TextBoxMoney"
        Me.TextBoxMoney.Size = New System.Drawing.Size(105, 21)
        Me.TextBoxMoney.TabIndex = 20
        Me.TextBoxMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(12, 139)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(245, 25)
        Me.ButtonSave.TabIndex = 22
        Me.ButtonSave.Text = "accept and save ..."
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownNewMoney)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ComboBoxTime)
        Me.GroupBox2.Controls.Add(Me.ComboBoxMatch)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 29)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(245, 106)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        '
        'NumericUpDownNewMoney
        '
        Me.NumericUpDownNewMoney.Location = New System.Drawing.Point(130, 14)
        Me.NumericUpDownNewMoney.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.NumericUpDownNewMoney.Name = "NumericUpDownNewMoney"
        Me.NumericUpDownNewMoney.Size = New System.Drawing.Size(104, 21)
        Me.NumericUpDownNewMoney.TabIndex = 5
        Me.NumericUpDownNewMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Money:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 273
        Me.Label1.Text = "Match Time:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 272
        Me.Label5.Text = "Match Level:"
        '
        'TextBoxMatch
        '
        Me.TextBoxMatch.Location = New System.Drawing.Point(698, 273)
        Me.TextBoxMatch.Name = "TextBoxMatch"
        Me.TextBoxMatch.Size = New System.Drawing.Size(38, 21)
        Me.TextBoxMatch.TabIndex = 274
        '
        'ComboBoxMatch
        '
        Me.ComboBoxMatch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMatch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMatch.FormattingEnabled = True
        Me.ComboBoxMatch.Items.AddRange(New Object() {"Beginners", "Amateur", "Advanced", "Profi", "Top-Player"})
        Me.ComboBoxMatch.Location = New System.Drawing.Point(130, 43)
        Me.ComboBoxMatch.Name = "ComboBoxMatch"
        Me.ComboBoxMatch.Size = New System.Drawing.Size(104, 21)
        Me.ComboBoxMatch.TabIndex = 270
        '
        'TextBoxTime
        '
        Me.TextBoxTime.Location = New System.Drawing.Point(698, 301)
        Me.TextBoxTime.Name = "TextBoxTime"
        Me.TextBoxTime.Size = New System.Drawing.Size(38, 21)
        Me.TextBoxTime.TabIndex = 275
        '
        'ComboBoxTime
        '
        Me.ComboBoxTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTime.FormattingEnabled = True
        Me.ComboBoxTime.Items.AddRange(New Object() {"5 Minutes", "10 Minutes", "15 Minutes", "20 Minutes", "25 Minutes", "30 Minutes"})
        Me.ComboBoxTime.Location = New System.Drawing.Point(130, 71)
        Me.ComboBoxTime.Name = "ComboBoxTime"
        Me.ComboBoxTime.Size = New System.Drawing.Size(104, 21)
        Me.ComboBoxTime.TabIndex = 271
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(490, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 13)
        Me.Label6.TabIndex = 281
        Me.Label6.Text = "Market Activity Level:"
        '
        'ComboBoxMarket
        '
        Me.ComboBoxMarket.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMarket.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMarket.FormattingEnabled = True
        Me.ComboBoxMarket.Items.AddRange(New Object() {"Low", "Normal", "High"})
        Me.ComboBoxMarket.Location = New System.Drawing.Point(612, 58)
        Me.ComboBoxMarket.Name = "ComboBoxMarket"
        Me.ComboBoxMarket.Size = New System.Drawing.Size(104, 21)
        Me.ComboBoxMarket.TabIndex = 280
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(490, 146)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 13)
        Me.Label8.TabIndex = 279
        Me.Label8.Text = "Reset prevention:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(490, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 278
        Me.Label7.Text = "Currency unit:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(490, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 277
        Me.Label9.Text = "Classic Players:"
        '
        'ComboBoxZurücksetzen
        '
        Me.ComboBoxZurücksetzen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxZurücksetzen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxZurücksetzen.FormattingEnabled = True
        Me.ComboBoxZurücksetzen.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBoxZurücksetzen.Location = New System.Drawing.Point(612, 142)
        Me.ComboBoxZurücksetzen.Name = "ComboBoxZurücksetzen"
        Me.ComboBoxZurücksetzen.Size = New System.Drawing.Size(104, 21)
        Me.ComboBoxZurücksetzen.TabIndex = 276
        '
        'ComboBoxClassic
        '
        Me.ComboBoxClassic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxClassic.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxClassic.FormattingEnabled = True
        Me.ComboBoxClassic.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBoxClassic.Location = New System.Drawing.Point(612, 86)
        Me.ComboBoxClassic.Name = "ComboBoxClassic"
        Me.ComboBoxClassic.Size = New System.Drawing.Size(104, 21)
        Me.ComboBoxClassic.TabIndex = 274
        '
        'ComboBoxGeld
        '
        Me.ComboBoxGeld.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGeld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGeld.FormattingEnabled = True
        Me.ComboBoxGeld.Items.AddRange(New Object() {"Yen", "Euro", "Dollar", "Pounds"})
        Me.ComboBoxGeld.Location = New System.Drawing.Point(612, 114)
        Me.ComboBoxGeld.Name = "ComboBoxGeld"
        Me.ComboBoxGeld.Size = New System.Drawing.Size(104, 21)
        Me.ComboBoxGeld.TabIndex = 275
        '
        'TextBoxGeld
        '
        Me.TextBoxGeld.Location = New System.Drawing.Point(698, 328)
        Me.TextBoxGeld.Name = "TextBoxGeld"
        Me.TextBoxGeld.Size = New System.Drawing.Size(38, 21)
        Me.TextBoxGeld.TabIndex = 276
        '
        'TextBoxMarket
        '
        Me.TextBoxMarket.Location = New System.Drawing.Point(698, 355)
        Me.TextBoxMarket.Name = "TextBoxMarket"
        Me.TextBoxMarket.Size = New System.Drawing.Size(38, 21)
        Me.TextBoxMarket.TabIndex = 277
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label4.Location = New System.Drawing.Point(26, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(220, 26)
        Me.Label4.TabIndex = 282
        Me.Label4.Text = "big thanks to helper01, Master helper02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master helper03 and Master helper04"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(87, 202)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(100, 13)
        Me.LinkLabel1.TabIndex = 283
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.fansite.example"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 223)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(268, 22)
        Me.StatusStrip1.TabIndex = 284
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(154, 17)
        Me.ToolStripStatusLabel1.Text = "Copyright © 2011 by SaveToolDev"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseToolStripMenuItem.Text = "close ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ReadmeToolStripMenuItem
        '
        Me.ReadmeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadmeToolStripMenuItem.Image = CType(resources.GetObject("ReadmeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReadmeToolStripMenuItem.Name = "ReadmeToolStripMenuItem"
        Me.ReadmeToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.ReadmeToolStripMenuItem.Text = "Readme"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(229, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 285
        Me.Label3.Text = "v1.0"
        '
        'BaLSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(268, 245)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxMarket)
        Me.Controls.Add(Me.ComboBoxMarket)
        Me.Controls.Add(Me.TextBoxGeld)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxMatch)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxTime)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxMoney)
        Me.Controls.Add(Me.ComboBoxZurücksetzen)
        Me.Controls.Add(Me.ComboBoxClassic)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ComboBoxGeld)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBoxPfad)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BaLSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PES 2012 - BaL Settings"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDownNewMoney, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxPfad As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMoney As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownNewMoney As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMatch As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxMatch As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxTime As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTime As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMarket As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxZurücksetzen As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxClassic As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxGeld As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxGeld As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMarket As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ReadmeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
