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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.NPCInxText = New System.Windows.Forms.TextBox()
        Me.NPCInxLabel = New System.Windows.Forms.Label()
        Me.NpcMapText = New System.Windows.Forms.TextBox()
        Me.NpcMapName = New System.Windows.Forms.Label()
        Me.NPCMapX = New System.Windows.Forms.Label()
        Me.NpcMapXText = New System.Windows.Forms.TextBox()
        Me.NpcMapY = New System.Windows.Forms.Label()
        Me.NpcMapYText = New System.Windows.Forms.TextBox()
        Me.NPCType = New System.Windows.Forms.Label()
        Me.NpcTypeBox = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MAPFROMMAP = New System.Windows.Forms.TextBox()
        Me.MAPFROMLABEL = New System.Windows.Forms.Label()
        Me.MAPFX = New System.Windows.Forms.Label()
        Me.MAPFY = New System.Windows.Forms.Label()
        Me.MAPFXTEXT = New System.Windows.Forms.TextBox()
        Me.MAPFYTEXT = New System.Windows.Forms.TextBox()
        Me.MAPTOLABEL = New System.Windows.Forms.Label()
        Me.MAPTOTEXT = New System.Windows.Forms.TextBox()
        Me.MAPTXCOORD = New System.Windows.Forms.Label()
        Me.MAPTOYTEXT = New System.Windows.Forms.TextBox()
        Me.MAPTXCOORDTEXT = New System.Windows.Forms.TextBox()
        Me.MAPTYCOORD = New System.Windows.Forms.Label()
        Me.MAPSERIALTEXT = New System.Windows.Forms.TextBox()
        Me.MAPSERIAL = New System.Windows.Forms.Label()
        Me.NPCZ = New System.Windows.Forms.Label()
        Me.NpcZCoordText = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(75, 324)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Add"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"NPC Editor", "Map Link Gate Editor"})
        Me.ComboBox1.Location = New System.Drawing.Point(12, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(314, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "NPC Editor"
        '
        'NPCInxText
        '
        Me.NPCInxText.Location = New System.Drawing.Point(12, 63)
        Me.NPCInxText.Name = "NPCInxText"
        Me.NPCInxText.Size = New System.Drawing.Size(314, 20)
        Me.NPCInxText.TabIndex = 2
        '
        'NPCInxLabel
        '
        Me.NPCInxLabel.AutoSize = True
        Me.NPCInxLabel.BackColor = System.Drawing.Color.Transparent
        Me.NPCInxLabel.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.NPCInxLabel.Location = New System.Drawing.Point(8, 47)
        Me.NPCInxLabel.Name = "NPCInxLabel"
        Me.NPCInxLabel.Size = New System.Drawing.Size(77, 13)
        Me.NPCInxLabel.TabIndex = 3
        Me.NPCInxLabel.Text = "NPC Inx Name"
        '
        'NpcMapText
        '
        Me.NpcMapText.Location = New System.Drawing.Point(11, 102)
        Me.NpcMapText.Name = "NpcMapText"
        Me.NpcMapText.Size = New System.Drawing.Size(314, 20)
        Me.NpcMapText.TabIndex = 4
        '
        'NpcMapName
        '
        Me.NpcMapName.AutoSize = True
        Me.NpcMapName.BackColor = System.Drawing.Color.Transparent
        Me.NpcMapName.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.NpcMapName.Location = New System.Drawing.Point(9, 85)
        Me.NpcMapName.Name = "NpcMapName"
        Me.NpcMapName.Size = New System.Drawing.Size(76, 13)
        Me.NpcMapName.TabIndex = 5
        Me.NpcMapName.Text = "Map Inx Name"
        '
        'NPCMapX
        '
        Me.NPCMapX.AutoSize = True
        Me.NPCMapX.BackColor = System.Drawing.Color.Transparent
        Me.NPCMapX.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.NPCMapX.Location = New System.Drawing.Point(9, 125)
        Me.NPCMapX.Name = "NPCMapX"
        Me.NPCMapX.Size = New System.Drawing.Size(69, 13)
        Me.NPCMapX.TabIndex = 7
        Me.NPCMapX.Text = "Map X Coord"
        '
        'NpcMapXText
        '
        Me.NpcMapXText.Location = New System.Drawing.Point(12, 141)
        Me.NpcMapXText.Name = "NpcMapXText"
        Me.NpcMapXText.Size = New System.Drawing.Size(314, 20)
        Me.NpcMapXText.TabIndex = 6
        '
        'NpcMapY
        '
        Me.NpcMapY.AutoSize = True
        Me.NpcMapY.BackColor = System.Drawing.Color.Transparent
        Me.NpcMapY.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.NpcMapY.Location = New System.Drawing.Point(9, 165)
        Me.NpcMapY.Name = "NpcMapY"
        Me.NpcMapY.Size = New System.Drawing.Size(69, 13)
        Me.NpcMapY.TabIndex = 9
        Me.NpcMapY.Text = "Map Y Coord"
        '
        'NpcMapYText
        '
        Me.NpcMapYText.Location = New System.Drawing.Point(11, 180)
        Me.NpcMapYText.Name = "NpcMapYText"
        Me.NpcMapYText.Size = New System.Drawing.Size(315, 20)
        Me.NpcMapYText.TabIndex = 8
        '
        'NPCType
        '
        Me.NPCType.AutoSize = True
        Me.NPCType.BackColor = System.Drawing.Color.Transparent
        Me.NPCType.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.NPCType.Location = New System.Drawing.Point(9, 204)
        Me.NPCType.Name = "NPCType"
        Me.NPCType.Size = New System.Drawing.Size(56, 13)
        Me.NPCType.TabIndex = 10
        Me.NPCType.Text = "NPC Type"
        '
        'NpcTypeBox
        '
        Me.NpcTypeBox.FormattingEnabled = True
        Me.NpcTypeBox.Items.AddRange(New Object() {"Skill", "Item", "SoulStone", "Quest", "Weapon"})
        Me.NpcTypeBox.Location = New System.Drawing.Point(12, 220)
        Me.NpcTypeBox.Name = "NpcTypeBox"
        Me.NpcTypeBox.Size = New System.Drawing.Size(314, 21)
        Me.NpcTypeBox.TabIndex = 11
        Me.NpcTypeBox.Text = "Item"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(341, 47)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(622, 264)
        Me.TextBox2.TabIndex = 12
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'MAPFROMMAP
        '
        Me.MAPFROMMAP.Location = New System.Drawing.Point(12, 63)
        Me.MAPFROMMAP.Name = "MAPFROMMAP"
        Me.MAPFROMMAP.Size = New System.Drawing.Size(314, 20)
        Me.MAPFROMMAP.TabIndex = 13
        '
        'MAPFROMLABEL
        '
        Me.MAPFROMLABEL.AutoSize = True
        Me.MAPFROMLABEL.BackColor = System.Drawing.Color.Transparent
        Me.MAPFROMLABEL.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MAPFROMLABEL.Location = New System.Drawing.Point(9, 47)
        Me.MAPFROMLABEL.Name = "MAPFROMLABEL"
        Me.MAPFROMLABEL.Size = New System.Drawing.Size(54, 13)
        Me.MAPFROMLABEL.TabIndex = 14
        Me.MAPFROMLABEL.Text = "From Map"
        '
        'MAPFX
        '
        Me.MAPFX.AutoSize = True
        Me.MAPFX.BackColor = System.Drawing.Color.Transparent
        Me.MAPFX.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MAPFX.Location = New System.Drawing.Point(8, 86)
        Me.MAPFX.Name = "MAPFX"
        Me.MAPFX.Size = New System.Drawing.Size(69, 13)
        Me.MAPFX.TabIndex = 15
        Me.MAPFX.Text = "Map X Coord"
        '
        'MAPFY
        '
        Me.MAPFY.AutoSize = True
        Me.MAPFY.BackColor = System.Drawing.Color.Transparent
        Me.MAPFY.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MAPFY.Location = New System.Drawing.Point(8, 125)
        Me.MAPFY.Name = "MAPFY"
        Me.MAPFY.Size = New System.Drawing.Size(69, 13)
        Me.MAPFY.TabIndex = 16
        Me.MAPFY.Text = "Map Y Coord"
        '
        'MAPFXTEXT
        '
        Me.MAPFXTEXT.Location = New System.Drawing.Point(11, 102)
        Me.MAPFXTEXT.Name = "MAPFXTEXT"
        Me.MAPFXTEXT.Size = New System.Drawing.Size(315, 20)
        Me.MAPFXTEXT.TabIndex = 17
        '
        'MAPFYTEXT
        '
        Me.MAPFYTEXT.Location = New System.Drawing.Point(11, 142)
        Me.MAPFYTEXT.Name = "MAPFYTEXT"
        Me.MAPFYTEXT.Size = New System.Drawing.Size(314, 20)
        Me.MAPFYTEXT.TabIndex = 18
        '
        'MAPTOLABEL
        '
        Me.MAPTOLABEL.AutoSize = True
        Me.MAPTOLABEL.BackColor = System.Drawing.Color.Transparent
        Me.MAPTOLABEL.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MAPTOLABEL.Location = New System.Drawing.Point(9, 164)
        Me.MAPTOLABEL.Name = "MAPTOLABEL"
        Me.MAPTOLABEL.Size = New System.Drawing.Size(44, 13)
        Me.MAPTOLABEL.TabIndex = 19
        Me.MAPTOLABEL.Text = "To Map"
        '
        'MAPTOTEXT
        '
        Me.MAPTOTEXT.Location = New System.Drawing.Point(11, 181)
        Me.MAPTOTEXT.Name = "MAPTOTEXT"
        Me.MAPTOTEXT.Size = New System.Drawing.Size(314, 20)
        Me.MAPTOTEXT.TabIndex = 20
        '
        'MAPTXCOORD
        '
        Me.MAPTXCOORD.AutoSize = True
        Me.MAPTXCOORD.BackColor = System.Drawing.Color.Transparent
        Me.MAPTXCOORD.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MAPTXCOORD.Location = New System.Drawing.Point(9, 204)
        Me.MAPTXCOORD.Name = "MAPTXCOORD"
        Me.MAPTXCOORD.Size = New System.Drawing.Size(69, 13)
        Me.MAPTXCOORD.TabIndex = 21
        Me.MAPTXCOORD.Text = "Map X Coord"
        '
        'MAPTOYTEXT
        '
        Me.MAPTOYTEXT.Location = New System.Drawing.Point(11, 263)
        Me.MAPTOYTEXT.Name = "MAPTOYTEXT"
        Me.MAPTOYTEXT.Size = New System.Drawing.Size(315, 20)
        Me.MAPTOYTEXT.TabIndex = 22
        '
        'MAPTXCOORDTEXT
        '
        Me.MAPTXCOORDTEXT.Location = New System.Drawing.Point(13, 220)
        Me.MAPTXCOORDTEXT.Name = "MAPTXCOORDTEXT"
        Me.MAPTXCOORDTEXT.Size = New System.Drawing.Size(315, 20)
        Me.MAPTXCOORDTEXT.TabIndex = 24
        '
        'MAPTYCOORD
        '
        Me.MAPTYCOORD.AutoSize = True
        Me.MAPTYCOORD.BackColor = System.Drawing.Color.Transparent
        Me.MAPTYCOORD.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MAPTYCOORD.Location = New System.Drawing.Point(10, 247)
        Me.MAPTYCOORD.Name = "MAPTYCOORD"
        Me.MAPTYCOORD.Size = New System.Drawing.Size(69, 13)
        Me.MAPTYCOORD.TabIndex = 23
        Me.MAPTYCOORD.Text = "Map Y Coord"
        '
        'MAPSERIALTEXT
        '
        Me.MAPSERIALTEXT.Location = New System.Drawing.Point(9, 298)
        Me.MAPSERIALTEXT.Name = "MAPSERIALTEXT"
        Me.MAPSERIALTEXT.Size = New System.Drawing.Size(316, 20)
        Me.MAPSERIALTEXT.TabIndex = 26
        '
        'MAPSERIAL
        '
        Me.MAPSERIAL.AutoSize = True
        Me.MAPSERIAL.BackColor = System.Drawing.Color.Transparent
        Me.MAPSERIAL.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MAPSERIAL.Location = New System.Drawing.Point(9, 281)
        Me.MAPSERIAL.Name = "MAPSERIAL"
        Me.MAPSERIAL.Size = New System.Drawing.Size(204, 13)
        Me.MAPSERIAL.TabIndex = 25
        Me.MAPSERIAL.Text = "Map Serial(Leave blank If you dont know)"
        '
        'NPCZ
        '
        Me.NPCZ.AutoSize = True
        Me.NPCZ.BackColor = System.Drawing.Color.Transparent
        Me.NPCZ.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.NPCZ.Location = New System.Drawing.Point(12, 248)
        Me.NPCZ.Name = "NPCZ"
        Me.NPCZ.Size = New System.Drawing.Size(68, 13)
        Me.NPCZ.TabIndex = 27
        Me.NPCZ.Text = "Npc Z Coord"
        '
        'NpcZCoordText
        '
        Me.NpcZCoordText.Location = New System.Drawing.Point(9, 264)
        Me.NpcZCoordText.Name = "NpcZCoordText"
        Me.NpcZCoordText.Size = New System.Drawing.Size(314, 20)
        Me.NpcZCoordText.TabIndex = 28
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(545, 324)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(138, 23)
        Me.Button2.TabIndex = 29
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(521, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "You can ALSO Edit the NPC.txt File here!"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Global.NPC.txt_Editor.My.Resources.Resources.Copy_of_background_old_1
        Me.ClientSize = New System.Drawing.Size(975, 359)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.NpcZCoordText)
        Me.Controls.Add(Me.NPCZ)
        Me.Controls.Add(Me.MAPSERIALTEXT)
        Me.Controls.Add(Me.MAPSERIAL)
        Me.Controls.Add(Me.MAPTXCOORDTEXT)
        Me.Controls.Add(Me.MAPTYCOORD)
        Me.Controls.Add(Me.MAPTOYTEXT)
        Me.Controls.Add(Me.MAPTXCOORD)
        Me.Controls.Add(Me.MAPTOTEXT)
        Me.Controls.Add(Me.MAPTOLABEL)
        Me.Controls.Add(Me.MAPFYTEXT)
        Me.Controls.Add(Me.MAPFXTEXT)
        Me.Controls.Add(Me.MAPFY)
        Me.Controls.Add(Me.MAPFX)
        Me.Controls.Add(Me.MAPFROMLABEL)
        Me.Controls.Add(Me.MAPFROMMAP)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.NpcTypeBox)
        Me.Controls.Add(Me.NPCType)
        Me.Controls.Add(Me.NpcMapY)
        Me.Controls.Add(Me.NpcMapYText)
        Me.Controls.Add(Me.NPCMapX)
        Me.Controls.Add(Me.NpcMapXText)
        Me.Controls.Add(Me.NpcMapName)
        Me.Controls.Add(Me.NpcMapText)
        Me.Controls.Add(Me.NPCInxLabel)
        Me.Controls.Add(Me.NPCInxText)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NPC.txt Editor (c) 2012 by Jdoe Version 1.0"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents NPCInxText As System.Windows.Forms.TextBox
    Friend WithEvents NPCInxLabel As System.Windows.Forms.Label
    Friend WithEvents NpcMapText As System.Windows.Forms.TextBox
    Friend WithEvents NpcMapName As System.Windows.Forms.Label
    Friend WithEvents NPCMapX As System.Windows.Forms.Label
    Friend WithEvents NpcMapXText As System.Windows.Forms.TextBox
    Friend WithEvents NpcMapY As System.Windows.Forms.Label
    Friend WithEvents NpcMapYText As System.Windows.Forms.TextBox
    Friend WithEvents NPCType As System.Windows.Forms.Label
    Friend WithEvents NpcTypeBox As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents MAPFROMMAP As System.Windows.Forms.TextBox
    Friend WithEvents MAPFROMLABEL As System.Windows.Forms.Label
    Friend WithEvents MAPFX As System.Windows.Forms.Label
    Friend WithEvents MAPFY As System.Windows.Forms.Label
    Friend WithEvents MAPFXTEXT As System.Windows.Forms.TextBox
    Friend WithEvents MAPFYTEXT As System.Windows.Forms.TextBox
    Friend WithEvents MAPTOLABEL As System.Windows.Forms.Label
    Friend WithEvents MAPTOTEXT As System.Windows.Forms.TextBox
    Friend WithEvents MAPTXCOORD As System.Windows.Forms.Label
    Friend WithEvents MAPTOYTEXT As System.Windows.Forms.TextBox
    Friend WithEvents MAPTXCOORDTEXT As System.Windows.Forms.TextBox
    Friend WithEvents MAPTYCOORD As System.Windows.Forms.Label
    Friend WithEvents MAPSERIALTEXT As System.Windows.Forms.TextBox
    Friend WithEvents MAPSERIAL As System.Windows.Forms.Label
    Friend WithEvents NPCZ As System.Windows.Forms.Label
    Friend WithEvents NpcZCoordText As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
