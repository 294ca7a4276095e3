<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.hinzu = New System.Windows.Forms.Button
        Me.h = New System.Windows.Forms.NumericUpDown
        Me.p = New System.Windows.Forms.NumericUpDown
        Me.d = New System.Windows.Forms.NumericUpDown
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.savebep = New System.Windows.Forms.SaveFileDialog
        Me.savebpp = New System.Windows.Forms.SaveFileDialog
        Me.openbpp = New System.Windows.Forms.OpenFileDialog
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.andern = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.achtel = New System.Windows.Forms.NumericUpDown
        Me.virtel = New System.Windows.Forms.NumericUpDown
        Me.halbe = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ganze = New System.Windows.Forms.NumericUpDown
        Me.sechzehntel = New System.Windows.Forms.NumericUpDown
        Me.bpm = New System.Windows.Forms.NumericUpDown
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.datum = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.titel = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.autor = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.beschreibung = New System.Windows.Forms.TextBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.LadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.erstelltimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        CType(Me.h, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.d, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.achtel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.virtel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.halbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ganze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sechzehntel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bpm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'hinzu
        '
        Me.hinzu.Location = New System.Drawing.Point(430, 277)
        Me.hinzu.Name = "hinzu"
        Me.hinzu.Size = New System.Drawing.Size(242, 23)
        Me.hinzu.TabIndex = 1
        Me.hinzu.Text = "Hinzufügen"
        Me.hinzu.UseVisualStyleBackColor = True
        '
        'h
        '
        Me.h.Location = New System.Drawing.Point(120, 33)
        Me.h.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.h.Minimum = New Decimal(New Integer() {37, 0, 0, 0})
        Me.h.Name = "h"
        Me.h.Size = New System.Drawing.Size(116, 20)
        Me.h.TabIndex = 2
        Me.h.ThousandsSeparator = True
        Me.h.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'p
        '
        Me.p.Location = New System.Drawing.Point(120, 33)
        Me.p.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.p.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(116, 20)
        Me.p.TabIndex = 3
        Me.p.ThousandsSeparator = True
        Me.p.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'd
        '
        Me.d.Location = New System.Drawing.Point(120, 33)
        Me.d.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.d.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.d.Name = "d"
        Me.d.Size = New System.Drawing.Size(116, 20)
        Me.d.TabIndex = 6
        Me.d.ThousandsSeparator = True
        Me.d.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(430, 420)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(242, 50)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Spielen!"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(563, 339)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(109, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Löschen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBox1.Location = New System.Drawing.Point(6, 6)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(418, 472)
        Me.ListBox1.TabIndex = 0
        '
        'ListBox2
        '
        Me.ListBox2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ListBox2.Location = New System.Drawing.Point(6, 6)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(418, 498)
        Me.ListBox2.TabIndex = 13
        Me.ListBox2.Visible = False
        '
        'savebep
        '
        Me.savebep.DefaultExt = "*.bep"
        Me.savebep.FileName = "*.bep"
        Me.savebep.Filter = "BEEP-Dateien (*.bep)|*.bep"
        Me.savebep.Title = "BEEP-Datei erstellen"
        '
        'savebpp
        '
        Me.savebpp.DefaultExt = "*.bpp"
        Me.savebpp.FileName = "*.bpp"
        Me.savebpp.Filter = "BEEP-Projektdateien (*.bpp)|*.bpp"
        Me.savebpp.Title = "BEEP-Projektdatei speichern"
        '
        'openbpp
        '
        Me.openbpp.FileName = "*.bpp"
        Me.openbpp.Filter = "BEEP-Projektdateien (*.bpp)|*.bpp"
        Me.openbpp.Title = "BEEP-Projektdatei öffnen"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"----------------------", "c'", "cis'", "des'", "d'", "dis'", "es'", "e'", "f'", "fis'", "ges'", "g'", "gis'", "as'", "a'", "ais'", "b'", "h'", "----------------------", "c''", "cis''", "des''", "d''", "dis''", "es''", "e''", "f''", "fis''", "ges''", "g''", "gis''", "as''", "a''", "ais''", "b''", "h''", "----------------------", "c'''", "cis'''", "des'''", "d'''", "dis'''", "es'''", "e'''", "f'''", "fis'''", "ges'''", "g'''", "gis'''", "as'''", "a'''", "ais'''", "b'''", "h'''"})
        Me.ComboBox1.Location = New System.Drawing.Point(6, 32)
        Me.ComboBox1.MaxDropDownItems = 18
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(92, 21)
        Me.ComboBox1.TabIndex = 15
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"----------------------", "Ganze", "Halbe", "Viertel", "Achtel", "Sechzehntel"})
        Me.ComboBox2.Location = New System.Drawing.Point(6, 32)
        Me.ComboBox2.MaxDropDownItems = 100
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(92, 21)
        Me.ComboBox2.TabIndex = 17
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"----------------------", "Ganze", "Halbe", "Viertel", "Achtel", "Sechzehntel"})
        Me.ComboBox3.Location = New System.Drawing.Point(6, 32)
        Me.ComboBox3.MaxDropDownItems = 100
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(92, 21)
        Me.ComboBox3.TabIndex = 19
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.h)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(430, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 65)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tonhöhe"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Note:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(117, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Frequenz:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.d)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(430, 77)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(242, 65)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tonlänge"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(117, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Millisekunden:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Note:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(688, 545)
        Me.TabControl1.TabIndex = 23
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.andern)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.ListBox2)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.hinzu)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(680, 519)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Editor"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(514, 219)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 27
        Me.Button4.Text = "Vorschau"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(430, 476)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(242, 28)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "Spielen abbrechen"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'andern
        '
        Me.andern.Enabled = False
        Me.andern.Location = New System.Drawing.Point(430, 248)
        Me.andern.Name = "andern"
        Me.andern.Size = New System.Drawing.Size(242, 23)
        Me.andern.TabIndex = 25
        Me.andern.Text = "Ändern"
        Me.andern.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(430, 339)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(109, 23)
        Me.Button7.TabIndex = 24
        Me.Button7.Text = "Auswahl aufheben"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.p)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Location = New System.Drawing.Point(430, 148)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(242, 65)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pause"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(117, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Millisekunden:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Note:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(680, 519)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Einstellungen"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.achtel)
        Me.GroupBox4.Controls.Add(Me.virtel)
        Me.GroupBox4.Controls.Add(Me.halbe)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.ganze)
        Me.GroupBox4.Controls.Add(Me.sechzehntel)
        Me.GroupBox4.Controls.Add(Me.bpm)
        Me.GroupBox4.Location = New System.Drawing.Point(245, 72)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(187, 224)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Läng der Noten"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 197)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "beets per minute (bpm):"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 142)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Ganze:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Achtel:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Viertel:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Halbe:"
        '
        'achtel
        '
        Me.achtel.Location = New System.Drawing.Point(81, 62)
        Me.achtel.Maximum = New Decimal(New Integer() {2000000, 0, 0, 0})
        Me.achtel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.achtel.Name = "achtel"
        Me.achtel.ReadOnly = True
        Me.achtel.Size = New System.Drawing.Size(96, 20)
        Me.achtel.TabIndex = 8
        Me.achtel.ThousandsSeparator = True
        Me.achtel.Value = New Decimal(New Integer() {125, 0, 0, 0})
        '
        'virtel
        '
        Me.virtel.Location = New System.Drawing.Point(81, 88)
        Me.virtel.Maximum = New Decimal(New Integer() {2000000, 0, 0, 0})
        Me.virtel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.virtel.Name = "virtel"
        Me.virtel.ReadOnly = True
        Me.virtel.Size = New System.Drawing.Size(96, 20)
        Me.virtel.TabIndex = 7
        Me.virtel.ThousandsSeparator = True
        Me.virtel.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        'halbe
        '
        Me.halbe.Location = New System.Drawing.Point(81, 114)
        Me.halbe.Maximum = New Decimal(New Integer() {2000000, 0, 0, 0})
        Me.halbe.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.halbe.Name = "halbe"
        Me.halbe.ReadOnly = True
        Me.halbe.Size = New System.Drawing.Size(96, 20)
        Me.halbe.TabIndex = 6
        Me.halbe.ThousandsSeparator = True
        Me.halbe.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Noten:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(78, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Millisekunden (~):"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Sechzehntel:"
        '
        'ganze
        '
        Me.ganze.Location = New System.Drawing.Point(81, 140)
        Me.ganze.Maximum = New Decimal(New Integer() {2000000, 0, 0, 0})
        Me.ganze.Minimum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.ganze.Name = "ganze"
        Me.ganze.Size = New System.Drawing.Size(96, 20)
        Me.ganze.TabIndex = 2
        Me.ganze.ThousandsSeparator = True
        Me.ganze.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'sechzehntel
        '
        Me.sechzehntel.Location = New System.Drawing.Point(81, 36)
        Me.sechzehntel.Maximum = New Decimal(New Integer() {2000000, 0, 0, 0})
        Me.sechzehntel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sechzehntel.Name = "sechzehntel"
        Me.sechzehntel.ReadOnly = True
        Me.sechzehntel.Size = New System.Drawing.Size(96, 20)
        Me.sechzehntel.TabIndex = 1
        Me.sechzehntel.ThousandsSeparator = True
        Me.sechzehntel.Value = New Decimal(New Integer() {63, 0, 0, 0})
        '
        'bpm
        '
        Me.bpm.Location = New System.Drawing.Point(129, 195)
        Me.bpm.Maximum = New Decimal(New Integer() {3750, 0, 0, 0})
        Me.bpm.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.bpm.Name = "bpm"
        Me.bpm.Size = New System.Drawing.Size(48, 20)
        Me.bpm.TabIndex = 0
        Me.bpm.ThousandsSeparator = True
        Me.bpm.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.ProgressBar)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(680, 519)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "BEEP-Datei erstellen (*.bep)"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(6, 488)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(666, 23)
        Me.ProgressBar.TabIndex = 17
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.datum)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.titel)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.autor)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.beschreibung)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(666, 430)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Dateiinformationen"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Enabled = False
        Me.Label18.Location = New System.Drawing.Point(156, 280)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Erstellungsdatum:"
        '
        'datum
        '
        Me.datum.Enabled = False
        Me.datum.Location = New System.Drawing.Point(159, 296)
        Me.datum.MaxLength = 50
        Me.datum.Name = "datum"
        Me.datum.ReadOnly = True
        Me.datum.Size = New System.Drawing.Size(109, 20)
        Me.datum.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Enabled = False
        Me.Label17.Location = New System.Drawing.Point(156, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Titel:"
        '
        'titel
        '
        Me.titel.Enabled = False
        Me.titel.Location = New System.Drawing.Point(159, 84)
        Me.titel.MaxLength = 100
        Me.titel.Name = "titel"
        Me.titel.Size = New System.Drawing.Size(340, 20)
        Me.titel.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Enabled = False
        Me.Label16.Location = New System.Drawing.Point(156, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Autor:"
        '
        'autor
        '
        Me.autor.Enabled = False
        Me.autor.Location = New System.Drawing.Point(159, 123)
        Me.autor.MaxLength = 50
        Me.autor.Name = "autor"
        Me.autor.Size = New System.Drawing.Size(340, 20)
        Me.autor.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Location = New System.Drawing.Point(156, 146)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Beschreibung:"
        '
        'beschreibung
        '
        Me.beschreibung.Enabled = False
        Me.beschreibung.Location = New System.Drawing.Point(159, 162)
        Me.beschreibung.MaxLength = 200
        Me.beschreibung.Multiline = True
        Me.beschreibung.Name = "beschreibung"
        Me.beschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.beschreibung.Size = New System.Drawing.Size(185, 115)
        Me.beschreibung.TabIndex = 0
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(270, 442)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(139, 40)
        Me.Button6.TabIndex = 15
        Me.Button6.Text = ".BEP erstellen"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LadenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.NeuToolStripMenuItem, Me.BeendenToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(706, 24)
        Me.MenuStrip1.TabIndex = 24
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LadenToolStripMenuItem
        '
        Me.LadenToolStripMenuItem.Name = "LadenToolStripMenuItem"
        Me.LadenToolStripMenuItem.Size = New System.Drawing.Size(154, 20)
        Me.LadenToolStripMenuItem.Text = "Vorhandenes Projekt öffnen"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(102, 20)
        Me.SpeichernToolStripMenuItem.Text = "Projekt speichern"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(204, 20)
        Me.NeuToolStripMenuItem.Text = "Neues Projekt beginnen (alles löschen)"
        '
        'BeendenToolStripMenuItem1
        '
        Me.BeendenToolStripMenuItem1.Name = "BeendenToolStripMenuItem1"
        Me.BeendenToolStripMenuItem1.Size = New System.Drawing.Size(112, 20)
        Me.BeendenToolStripMenuItem1.Text = "Programm beenden"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem1, Me.ToolStripSeparator3, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator1, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'ToolStripMenuItem
        '
        Me.ToolStripMenuItem.Name = "ToolStripMenuItem"
        Me.ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem.Text = "Neues Projekt..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(206, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem1.Text = "Projekt öffnen..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(206, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem2.Text = "Projekt speichern..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem3.Text = "Projekt speichern unter..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(206, 6)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 572)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(706, 22)
        Me.StatusStrip1.TabIndex = 25
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(697, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'erstelltimer
        '
        Me.erstelltimer.Interval = 10
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 594)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Beep-Editor"
        CType(Me.h, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.achtel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.virtel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.halbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ganze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sechzehntel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bpm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hinzu As System.Windows.Forms.Button
    Friend WithEvents h As System.Windows.Forms.NumericUpDown
    Friend WithEvents p As System.Windows.Forms.NumericUpDown
    Friend WithEvents d As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents savebep As System.Windows.Forms.SaveFileDialog
    Friend WithEvents savebpp As System.Windows.Forms.SaveFileDialog
    Friend WithEvents openbpp As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents andern As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ganze As System.Windows.Forms.NumericUpDown
    Friend WithEvents sechzehntel As System.Windows.Forms.NumericUpDown
    Friend WithEvents bpm As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents achtel As System.Windows.Forms.NumericUpDown
    Friend WithEvents virtel As System.Windows.Forms.NumericUpDown
    Friend WithEvents halbe As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents beschreibung As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents titel As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents autor As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents datum As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents erstelltimer As System.Windows.Forms.Timer
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel

End Class
