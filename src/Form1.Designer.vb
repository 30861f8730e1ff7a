<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernunterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrandtlColebrockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditorRegenspendeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbflussbeiwerteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtProjektname = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtObjstrasse = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtObjplzort = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtObjbemerkung = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtEigname = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtEigstrasse = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtEigplzort = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtEigtelefon = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtEighandy = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtEigmail = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtPlanfirma = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtPlanstrasse = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtPlanort = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtPlanplaner = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtPlantelefon = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtPlanhandy = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtPlanmail = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbxFlaeche = New System.Windows.Forms.ListBox()
        Me.btnAddflaeche = New System.Windows.Forms.Button()
        Me.btnChangeflaeche = New System.Windows.Forms.Button()
        Me.btnDelflaeche = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbxGelaendeneigung = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cbxMaxereignis = New System.Windows.Forms.ComboBox()
        Me.txtGleichung18 = New System.Windows.Forms.TextBox()
        Me.txtErgebnis18 = New System.Windows.Forms.TextBox()
        Me.txt18info = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtLeitungsquerschnitt = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtLeitungsgefaelle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cbxKb = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt19pc = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbxJaerigkeit = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtQdr = New System.Windows.Forms.TextBox()
        Me.chkDrossel = New System.Windows.Forms.CheckBox()
        Me.lbxGleichung20 = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbxLeitung = New System.Windows.Forms.ListBox()
        Me.lblDach = New System.Windows.Forms.Label()
        Me.lblRest = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbxLeitungregendauer = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cbxLeitungdach = New System.Windows.Forms.ComboBox()
        Me.lblWasserdach = New System.Windows.Forms.Label()
        Me.lblSummedach = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cbxLeitunggrund = New System.Windows.Forms.ComboBox()
        Me.lblWassergrund = New System.Windows.Forms.Label()
        Me.lblSummegrund = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblSummeabfluss = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.cbxBemessung = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtVmin = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtVmax = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.rbtHd07 = New System.Windows.Forms.RadioButton()
        Me.rbtHd1 = New System.Windows.Forms.RadioButton()
        Me.btnBerechnen = New System.Windows.Forms.Button()
        Me.lbxQuerschnitte = New System.Windows.Forms.ListBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ÖffnenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.SpeichernunterToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Text = "&Datei"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NeuToolStripMenuItem.Text = "&Neu"
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        Me.ÖffnenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ÖffnenToolStripMenuItem.Text = "Ö&ffnen"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SpeichernToolStripMenuItem.Text = "&Speichern"
        '
        'SpeichernunterToolStripMenuItem
        '
        Me.SpeichernunterToolStripMenuItem.Name = "SpeichernunterToolStripMenuItem"
        Me.SpeichernunterToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SpeichernunterToolStripMenuItem.Text = "Speichern &unter"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DruckenToolStripMenuItem.Text = "D&rucken"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.BeendenToolStripMenuItem.Text = "&Beenden"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrandtlColebrockToolStripMenuItem, Me.EditorRegenspendeToolStripMenuItem, Me.AbflussbeiwerteToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Text = "&Extras"
        '
        'PrandtlColebrockToolStripMenuItem
        '
        Me.PrandtlColebrockToolStripMenuItem.Name = "PrandtlColebrockToolStripMenuItem"
        Me.PrandtlColebrockToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PrandtlColebrockToolStripMenuItem.Text = "&Prandtl-Colebrock"
        '
        'EditorRegenspendeToolStripMenuItem
        '
        Me.EditorRegenspendeToolStripMenuItem.Name = "EditorRegenspendeToolStripMenuItem"
        Me.EditorRegenspendeToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EditorRegenspendeToolStripMenuItem.Text = "&Editor Regenspende"
        '
        'AbflussbeiwerteToolStripMenuItem
        '
        Me.AbflussbeiwerteToolStripMenuItem.Name = "AbflussbeiwerteToolStripMenuItem"
        Me.AbflussbeiwerteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AbflussbeiwerteToolStripMenuItem.Text = "&Abflussbeiwerte"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "&?"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.InfoToolStripMenuItem.Text = "&Info"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 618)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(900, 22)
        Me.StatusStrip1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "Projekt: N/A"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = "Regenspende: n/a"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "svl"
        Me.OpenFileDialog1.Filter = "Projekte|*.svl"
        Me.OpenFileDialog1.Title = "Projekt öffnen"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "svl"
        Me.SaveFileDialog1.Filter = "Projekte|*.svl"
        Me.SaveFileDialog1.Title = "Projekt speichern unter"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(900, 594)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.PictureBox3)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(892, 568)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Projekt"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtProjektname)
        Me.GroupBox2.Controls.Add(Me.txtObjstrasse)
        Me.GroupBox2.Controls.Add(Me.txtObjplzort)
        Me.GroupBox2.Controls.Add(Me.txtObjbemerkung)
        Me.GroupBox2.Location = New System.Drawing.Point(100, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(190, 146)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Projekt / Objekt"
        '
        'txtProjektname
        '
        Me.txtProjektname.Location = New System.Drawing.Point(8, 20)
        Me.txtProjektname.Name = "txtProjektname"
        Me.txtProjektname.Size = New System.Drawing.Size(174, 20)
        Me.txtProjektname.TabIndex = 0
        '
        'txtObjstrasse
        '
        Me.txtObjstrasse.Location = New System.Drawing.Point(8, 48)
        Me.txtObjstrasse.Name = "txtObjstrasse"
        Me.txtObjstrasse.Size = New System.Drawing.Size(174, 20)
        Me.txtObjstrasse.TabIndex = 1
        '
        'txtObjplzort
        '
        Me.txtObjplzort.Location = New System.Drawing.Point(8, 76)
        Me.txtObjplzort.Name = "txtObjplzort"
        Me.txtObjplzort.Size = New System.Drawing.Size(174, 20)
        Me.txtObjplzort.TabIndex = 2
        '
        'txtObjbemerkung
        '
        Me.txtObjbemerkung.Location = New System.Drawing.Point(8, 104)
        Me.txtObjbemerkung.Name = "txtObjbemerkung"
        Me.txtObjbemerkung.Size = New System.Drawing.Size(174, 20)
        Me.txtObjbemerkung.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtEigname)
        Me.GroupBox3.Controls.Add(Me.txtEigstrasse)
        Me.GroupBox3.Controls.Add(Me.txtEigplzort)
        Me.GroupBox3.Controls.Add(Me.txtEigtelefon)
        Me.GroupBox3.Controls.Add(Me.txtEighandy)
        Me.GroupBox3.Controls.Add(Me.txtEigmail)
        Me.GroupBox3.Location = New System.Drawing.Point(390, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(190, 202)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.Text = "Eigentümer"
        '
        'txtEigname
        '
        Me.txtEigname.Location = New System.Drawing.Point(8, 20)
        Me.txtEigname.Name = "txtEigname"
        Me.txtEigname.Size = New System.Drawing.Size(174, 20)
        Me.txtEigname.TabIndex = 0
        '
        'txtEigstrasse
        '
        Me.txtEigstrasse.Location = New System.Drawing.Point(8, 48)
        Me.txtEigstrasse.Name = "txtEigstrasse"
        Me.txtEigstrasse.Size = New System.Drawing.Size(174, 20)
        Me.txtEigstrasse.TabIndex = 1
        '
        'txtEigplzort
        '
        Me.txtEigplzort.Location = New System.Drawing.Point(8, 76)
        Me.txtEigplzort.Name = "txtEigplzort"
        Me.txtEigplzort.Size = New System.Drawing.Size(174, 20)
        Me.txtEigplzort.TabIndex = 2
        '
        'txtEigtelefon
        '
        Me.txtEigtelefon.Location = New System.Drawing.Point(8, 104)
        Me.txtEigtelefon.Name = "txtEigtelefon"
        Me.txtEigtelefon.Size = New System.Drawing.Size(174, 20)
        Me.txtEigtelefon.TabIndex = 3
        '
        'txtEighandy
        '
        Me.txtEighandy.Location = New System.Drawing.Point(8, 132)
        Me.txtEighandy.Name = "txtEighandy"
        Me.txtEighandy.Size = New System.Drawing.Size(174, 20)
        Me.txtEighandy.TabIndex = 4
        '
        'txtEigmail
        '
        Me.txtEigmail.Location = New System.Drawing.Point(8, 160)
        Me.txtEigmail.Name = "txtEigmail"
        Me.txtEigmail.Size = New System.Drawing.Size(174, 20)
        Me.txtEigmail.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtPlanfirma)
        Me.GroupBox4.Controls.Add(Me.txtPlanstrasse)
        Me.GroupBox4.Controls.Add(Me.txtPlanort)
        Me.GroupBox4.Controls.Add(Me.txtPlanplaner)
        Me.GroupBox4.Controls.Add(Me.txtPlantelefon)
        Me.GroupBox4.Controls.Add(Me.txtPlanhandy)
        Me.GroupBox4.Controls.Add(Me.txtPlanmail)
        Me.GroupBox4.Location = New System.Drawing.Point(680, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(190, 230)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.Text = "Planer"
        '
        'txtPlanfirma
        '
        Me.txtPlanfirma.Location = New System.Drawing.Point(8, 20)
        Me.txtPlanfirma.Name = "txtPlanfirma"
        Me.txtPlanfirma.Size = New System.Drawing.Size(174, 20)
        Me.txtPlanfirma.TabIndex = 0
        '
        'txtPlanstrasse
        '
        Me.txtPlanstrasse.Location = New System.Drawing.Point(8, 48)
        Me.txtPlanstrasse.Name = "txtPlanstrasse"
        Me.txtPlanstrasse.Size = New System.Drawing.Size(174, 20)
        Me.txtPlanstrasse.TabIndex = 1
        '
        'txtPlanort
        '
        Me.txtPlanort.Location = New System.Drawing.Point(8, 76)
        Me.txtPlanort.Name = "txtPlanort"
        Me.txtPlanort.Size = New System.Drawing.Size(174, 20)
        Me.txtPlanort.TabIndex = 2
        '
        'txtPlanplaner
        '
        Me.txtPlanplaner.Location = New System.Drawing.Point(8, 104)
        Me.txtPlanplaner.Name = "txtPlanplaner"
        Me.txtPlanplaner.Size = New System.Drawing.Size(174, 20)
        Me.txtPlanplaner.TabIndex = 3
        '
        'txtPlantelefon
        '
        Me.txtPlantelefon.Location = New System.Drawing.Point(8, 132)
        Me.txtPlantelefon.Name = "txtPlantelefon"
        Me.txtPlantelefon.Size = New System.Drawing.Size(174, 20)
        Me.txtPlantelefon.TabIndex = 4
        '
        'txtPlanhandy
        '
        Me.txtPlanhandy.Location = New System.Drawing.Point(8, 160)
        Me.txtPlanhandy.Name = "txtPlanhandy"
        Me.txtPlanhandy.Size = New System.Drawing.Size(174, 20)
        Me.txtPlanhandy.TabIndex = 5
        '
        'txtPlanmail
        '
        Me.txtPlanmail.Location = New System.Drawing.Point(8, 188)
        Me.txtPlanmail.Name = "txtPlanmail"
        Me.txtPlanmail.Size = New System.Drawing.Size(174, 20)
        Me.txtPlanmail.TabIndex = 6
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(85, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Projektname"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 61)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Straße"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 89)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(85, 13)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "PLZ / Ort"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 117)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Bemerkung"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(300, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 13)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "Name"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(300, 61)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 13)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Straße"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(300, 89)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(85, 13)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "PLZ / Ort"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(300, 117)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 13)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "Telefon"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(300, 145)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 13)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "Handy"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(300, 173)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(85, 13)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "E-Mail"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(590, 33)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(85, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Firma"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(590, 61)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(85, 13)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "Straße"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(590, 89)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(85, 13)
        Me.Label35.TabIndex = 15
        Me.Label35.Text = "PLZ / Ort"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(590, 117)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(85, 13)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "Planer"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(590, 145)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(85, 13)
        Me.Label37.TabIndex = 17
        Me.Label37.Text = "Telefon"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(590, 173)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(85, 13)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "Handy"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(590, 201)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(85, 13)
        Me.Label39.TabIndex = 19
        Me.Label39.Text = "E-Mail"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(100, 260)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(190, 80)
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(390, 260)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(190, 80)
        Me.PictureBox3.TabIndex = 21
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(680, 260)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(190, 80)
        Me.PictureBox4.TabIndex = 22
        Me.PictureBox4.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.lbxFlaeche)
        Me.TabPage2.Controls.Add(Me.btnAddflaeche)
        Me.TabPage2.Controls.Add(Me.btnChangeflaeche)
        Me.TabPage2.Controls.Add(Me.btnDelflaeche)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.cbxGelaendeneigung)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(892, 568)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Flächen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(10, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(870, 14)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Bemerkung           Fläche   Abflussbeiwert c | cm        wirksame Fläche                 Dach"
        '
        'lbxFlaeche
        '
        Me.lbxFlaeche.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.lbxFlaeche.HorizontalScrollbar = True
        Me.lbxFlaeche.Location = New System.Drawing.Point(10, 28)
        Me.lbxFlaeche.Name = "lbxFlaeche"
        Me.lbxFlaeche.Size = New System.Drawing.Size(870, 250)
        Me.lbxFlaeche.TabIndex = 1
        '
        'btnAddflaeche
        '
        Me.btnAddflaeche.Location = New System.Drawing.Point(10, 285)
        Me.btnAddflaeche.Name = "btnAddflaeche"
        Me.btnAddflaeche.Size = New System.Drawing.Size(100, 25)
        Me.btnAddflaeche.TabIndex = 2
        Me.btnAddflaeche.Text = "Hinzufügen"
        Me.btnAddflaeche.UseVisualStyleBackColor = True
        '
        'btnChangeflaeche
        '
        Me.btnChangeflaeche.Location = New System.Drawing.Point(120, 285)
        Me.btnChangeflaeche.Name = "btnChangeflaeche"
        Me.btnChangeflaeche.Size = New System.Drawing.Size(100, 25)
        Me.btnChangeflaeche.TabIndex = 3
        Me.btnChangeflaeche.Text = "Ändern"
        Me.btnChangeflaeche.UseVisualStyleBackColor = True
        '
        'btnDelflaeche
        '
        Me.btnDelflaeche.Location = New System.Drawing.Point(230, 285)
        Me.btnDelflaeche.Name = "btnDelflaeche"
        Me.btnDelflaeche.Size = New System.Drawing.Size(100, 25)
        Me.btnDelflaeche.TabIndex = 4
        Me.btnDelflaeche.Text = "Löschen"
        Me.btnDelflaeche.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 325)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Gesamtfläche:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(185, 325)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "0 m²"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 349)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "wirksame Fläche (c):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(185, 349)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "0 m²"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(10, 373)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(170, 13)
        Me.Label59.TabIndex = 9
        Me.Label59.Text = "wirksame Fläche (cm):"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(185, 373)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(120, 13)
        Me.Label60.TabIndex = 10
        Me.Label60.Text = "0 m²"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 397)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(170, 13)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "versiegelte Fläche:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(185, 397)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(120, 13)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "0 m²"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 421)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Versiegelungsgrad:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(185, 421)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "0 %"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(450, 325)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 13)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "mittlere Geländeneigung:"
        '
        'cbxGelaendeneigung
        '
        Me.cbxGelaendeneigung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxGelaendeneigung.Items.AddRange(New Object() {"Neigung < 1 %", "Neigung 1 % bis 4 %", "Neigung > 4 %"})
        Me.cbxGelaendeneigung.Location = New System.Drawing.Point(620, 322)
        Me.cbxGelaendeneigung.Name = "cbxGelaendeneigung"
        Me.cbxGelaendeneigung.Size = New System.Drawing.Size(200, 21)
        Me.cbxGelaendeneigung.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(450, 355)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(420, 13)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Bemessungsregen für Formel 18:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(892, 568)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Bochum"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(400, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Vorgaben der Stadt Bochum für die Einleitung:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(400, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Rückhaltung von 15 l je m² wirksamer Fläche"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(400, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Drosselabfluss von 0,5 l/s je 200 m² wirksamer Fläche"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(25, 110)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(400, 13)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "V = Au · 15 / 1000 [m³]"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(25, 135)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(400, 13)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Qdr = Au / 200 · 0,5 [l/s]"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(25, 160)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(400, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Au = wirksame Fläche (c) aus den eingegebenen Flächen"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 225)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(180, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Rückhaltevolumen:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(220, 225)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "0 m³"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(25, 255)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(180, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Drosselabfluss:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(220, 255)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "0 l/sec"
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(500, 180)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.Text = "Vorgaben"
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(10, 200)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(500, 90)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.Text = "Ergebnis"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cbxMaxereignis)
        Me.TabPage4.Controls.Add(Me.txtGleichung18)
        Me.TabPage4.Controls.Add(Me.txtErgebnis18)
        Me.TabPage4.Controls.Add(Me.txt18info)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(892, 568)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Gleichung 20"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cbxMaxereignis
        '
        Me.cbxMaxereignis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxMaxereignis.Items.AddRange(New Object() {"30-jähriges Regenereignis", "50-jähriges Regenereignis", "100-jähriges Regenereignis"})
        Me.cbxMaxereignis.Location = New System.Drawing.Point(10, 10)
        Me.cbxMaxereignis.Name = "cbxMaxereignis"
        Me.cbxMaxereignis.Size = New System.Drawing.Size(250, 21)
        Me.cbxMaxereignis.TabIndex = 0
        '
        'txtGleichung18
        '
        Me.txtGleichung18.Multiline = True
        Me.txtGleichung18.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGleichung18.Location = New System.Drawing.Point(10, 40)
        Me.txtGleichung18.Name = "txtGleichung18"
        Me.txtGleichung18.Size = New System.Drawing.Size(870, 120)
        Me.txtGleichung18.TabIndex = 1
        '
        'txtErgebnis18
        '
        Me.txtErgebnis18.Multiline = True
        Me.txtErgebnis18.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtErgebnis18.Location = New System.Drawing.Point(10, 170)
        Me.txtErgebnis18.Name = "txtErgebnis18"
        Me.txtErgebnis18.Size = New System.Drawing.Size(870, 50)
        Me.txtErgebnis18.TabIndex = 2
        '
        'txt18info
        '
        Me.txt18info.Multiline = True
        Me.txt18info.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt18info.Location = New System.Drawing.Point(10, 230)
        Me.txt18info.Name = "txt18info"
        Me.txt18info.Size = New System.Drawing.Size(870, 110)
        Me.txt18info.TabIndex = 3
        Me.txt18info.Text = "Gleichung 20 (DIN 1986-100): V = (r(D,T) · A_ges - r(D,2) · Σ(A · C)) · D · 60 · 10^-7  [m³]" & vbCrLf & "r(D,T): Regenspende der Dauerstufe D [min] für die Jährlichkeit T [l/(s·ha)]" & vbCrLf & "A_ges: versiegelte Fläche [m²], A · C: Flächen mit ihrem Abflussbeiwert"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Controls.Add(Me.txt19pc)
        Me.TabPage5.Controls.Add(Me.Label45)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(892, 568)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Gleichung 21"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtLeitungsquerschnitt)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtLeitungsgefaelle)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.cbxKb)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 115)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Grundstücksanschlussleitung"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Durchmesser [mm]:"
        '
        'txtLeitungsquerschnitt
        '
        Me.txtLeitungsquerschnitt.Location = New System.Drawing.Point(150, 22)
        Me.txtLeitungsquerschnitt.Name = "txtLeitungsquerschnitt"
        Me.txtLeitungsquerschnitt.Size = New System.Drawing.Size(100, 20)
        Me.txtLeitungsquerschnitt.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Gefälle [‰]:"
        '
        'txtLeitungsgefaelle
        '
        Me.txtLeitungsgefaelle.Location = New System.Drawing.Point(150, 50)
        Me.txtLeitungsgefaelle.Name = "txtLeitungsgefaelle"
        Me.txtLeitungsgefaelle.Size = New System.Drawing.Size(100, 20)
        Me.txtLeitungsgefaelle.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 81)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(130, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Rauheit kb [mm]:"
        '
        'cbxKb
        '
        Me.cbxKb.Items.AddRange(New Object() {"0,25", "0,4", "1,0", "1,5"})
        Me.cbxKb.Location = New System.Drawing.Point(150, 78)
        Me.cbxKb.Name = "cbxKb"
        Me.cbxKb.Size = New System.Drawing.Size(100, 21)
        Me.cbxKb.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(265, 25)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(190, 13)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "Leistung nach Prandtl-Colebrook"
        '
        'txt19pc
        '
        Me.txt19pc.Multiline = True
        Me.txt19pc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt19pc.Location = New System.Drawing.Point(10, 135)
        Me.txt19pc.Name = "txt19pc"
        Me.txt19pc.Size = New System.Drawing.Size(870, 110)
        Me.txt19pc.TabIndex = 1
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 255)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(600, 13)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "Das zu wählende Rückhaltevolumen nach Gleichung 21 beträgt 0 m³."
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label21)
        Me.TabPage6.Controls.Add(Me.cbxJaerigkeit)
        Me.TabPage6.Controls.Add(Me.Label22)
        Me.TabPage6.Controls.Add(Me.txtQdr)
        Me.TabPage6.Controls.Add(Me.chkDrossel)
        Me.TabPage6.Controls.Add(Me.lbxGleichung20)
        Me.TabPage6.Controls.Add(Me.PictureBox1)
        Me.TabPage6.Controls.Add(Me.Label46)
        Me.TabPage6.Controls.Add(Me.Label47)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(892, 568)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Gleichung 22"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Jährlichkeit T:"
        '
        'cbxJaerigkeit
        '
        Me.cbxJaerigkeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxJaerigkeit.Items.AddRange(New Object() {"1 a", "2 a", "3 a", "5 a", "10 a", "20 a", "30 a", "50 a", "100 a"})
        Me.cbxJaerigkeit.Location = New System.Drawing.Point(110, 10)
        Me.cbxJaerigkeit.Name = "cbxJaerigkeit"
        Me.cbxJaerigkeit.Size = New System.Drawing.Size(100, 21)
        Me.cbxJaerigkeit.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(230, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Drosselabfluss QDR [l/s]:"
        '
        'txtQdr
        '
        Me.txtQdr.Location = New System.Drawing.Point(390, 10)
        Me.txtQdr.Name = "txtQdr"
        Me.txtQdr.Size = New System.Drawing.Size(80, 20)
        Me.txtQdr.TabIndex = 3
        '
        'chkDrossel
        '
        Me.chkDrossel.AutoSize = True
        Me.chkDrossel.Location = New System.Drawing.Point(490, 11)
        Me.chkDrossel.Name = "chkDrossel"
        Me.chkDrossel.Size = New System.Drawing.Size(200, 17)
        Me.chkDrossel.TabIndex = 4
        Me.chkDrossel.Text = "Drosselabfluss vorgeben"
        Me.chkDrossel.UseVisualStyleBackColor = True
        '
        'lbxGleichung20
        '
        Me.lbxGleichung20.Location = New System.Drawing.Point(10, 45)
        Me.lbxGleichung20.Name = "lbxGleichung20"
        Me.lbxGleichung20.Size = New System.Drawing.Size(300, 290)
        Me.lbxGleichung20.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(320, 45)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(420, 280)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 345)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(600, 13)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = ""
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 365)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(600, 13)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = ""
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label1)
        Me.TabPage7.Controls.Add(Me.lbxLeitung)
        Me.TabPage7.Controls.Add(Me.lblDach)
        Me.TabPage7.Controls.Add(Me.lblRest)
        Me.TabPage7.Controls.Add(Me.Label49)
        Me.TabPage7.Controls.Add(Me.cbxLeitungregendauer)
        Me.TabPage7.Controls.Add(Me.Label52)
        Me.TabPage7.Controls.Add(Me.Label53)
        Me.TabPage7.Controls.Add(Me.Label54)
        Me.TabPage7.Controls.Add(Me.Label50)
        Me.TabPage7.Controls.Add(Me.cbxLeitungdach)
        Me.TabPage7.Controls.Add(Me.lblWasserdach)
        Me.TabPage7.Controls.Add(Me.lblSummedach)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Controls.Add(Me.cbxLeitunggrund)
        Me.TabPage7.Controls.Add(Me.lblWassergrund)
        Me.TabPage7.Controls.Add(Me.lblSummegrund)
        Me.TabPage7.Controls.Add(Me.Label55)
        Me.TabPage7.Controls.Add(Me.lblSummeabfluss)
        Me.TabPage7.Controls.Add(Me.Label58)
        Me.TabPage7.Controls.Add(Me.cbxBemessung)
        Me.TabPage7.Controls.Add(Me.GroupBox7)
        Me.TabPage7.Controls.Add(Me.GroupBox8)
        Me.TabPage7.Controls.Add(Me.btnBerechnen)
        Me.TabPage7.Controls.Add(Me.lbxQuerschnitte)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(892, 568)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Leitungen"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Angeschlossene Flächen (Mehrfachauswahl):"
        '
        'lbxLeitung
        '
        Me.lbxLeitung.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.lbxLeitung.HorizontalScrollbar = True
        Me.lbxLeitung.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbxLeitung.Location = New System.Drawing.Point(10, 28)
        Me.lbxLeitung.Name = "lbxLeitung"
        Me.lbxLeitung.Size = New System.Drawing.Size(870, 150)
        Me.lbxLeitung.TabIndex = 1
        '
        'lblDach
        '
        Me.lblDach.AutoSize = True
        Me.lblDach.Location = New System.Drawing.Point(10, 185)
        Me.lblDach.Name = "lblDach"
        Me.lblDach.Size = New System.Drawing.Size(300, 13)
        Me.lblDach.TabIndex = 2
        Me.lblDach.Text = "Dachfläche= 0 m²"
        '
        'lblRest
        '
        Me.lblRest.AutoSize = True
        Me.lblRest.Location = New System.Drawing.Point(320, 185)
        Me.lblRest.Name = "lblRest"
        Me.lblRest.Size = New System.Drawing.Size(300, 13)
        Me.lblRest.TabIndex = 3
        Me.lblRest.Text = "Grundstücksflächen = 0 m²"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(10, 215)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(130, 13)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "Regendauer [min]:"
        '
        'cbxLeitungregendauer
        '
        Me.cbxLeitungregendauer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLeitungregendauer.Location = New System.Drawing.Point(150, 212)
        Me.cbxLeitungregendauer.Name = "cbxLeitungregendauer"
        Me.cbxLeitungregendauer.Size = New System.Drawing.Size(120, 21)
        Me.cbxLeitungregendauer.TabIndex = 5
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(150, 245)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(120, 13)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "Jährlichkeit"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(290, 245)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(120, 13)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "Regenspende"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(430, 245)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(100, 13)
        Me.Label54.TabIndex = 8
        Me.Label54.Text = "Abfluss"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(10, 268)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(130, 13)
        Me.Label50.TabIndex = 9
        Me.Label50.Text = "Dachflächen:"
        '
        'cbxLeitungdach
        '
        Me.cbxLeitungdach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLeitungdach.Location = New System.Drawing.Point(150, 265)
        Me.cbxLeitungdach.Name = "cbxLeitungdach"
        Me.cbxLeitungdach.Size = New System.Drawing.Size(120, 21)
        Me.cbxLeitungdach.TabIndex = 10
        '
        'lblWasserdach
        '
        Me.lblWasserdach.AutoSize = True
        Me.lblWasserdach.Location = New System.Drawing.Point(290, 268)
        Me.lblWasserdach.Name = "lblWasserdach"
        Me.lblWasserdach.Size = New System.Drawing.Size(130, 13)
        Me.lblWasserdach.TabIndex = 11
        Me.lblWasserdach.Text = ""
        '
        'lblSummedach
        '
        Me.lblSummedach.AutoSize = True
        Me.lblSummedach.Location = New System.Drawing.Point(430, 268)
        Me.lblSummedach.Name = "lblSummedach"
        Me.lblSummedach.Size = New System.Drawing.Size(100, 13)
        Me.lblSummedach.TabIndex = 12
        Me.lblSummedach.Text = ""
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 298)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(130, 13)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "Grundstücksflächen:"
        '
        'cbxLeitunggrund
        '
        Me.cbxLeitunggrund.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLeitunggrund.Location = New System.Drawing.Point(150, 295)
        Me.cbxLeitunggrund.Name = "cbxLeitunggrund"
        Me.cbxLeitunggrund.Size = New System.Drawing.Size(120, 21)
        Me.cbxLeitunggrund.TabIndex = 14
        '
        'lblWassergrund
        '
        Me.lblWassergrund.AutoSize = True
        Me.lblWassergrund.Location = New System.Drawing.Point(290, 298)
        Me.lblWassergrund.Name = "lblWassergrund"
        Me.lblWassergrund.Size = New System.Drawing.Size(130, 13)
        Me.lblWassergrund.TabIndex = 15
        Me.lblWassergrund.Text = ""
        '
        'lblSummegrund
        '
        Me.lblSummegrund.AutoSize = True
        Me.lblSummegrund.Location = New System.Drawing.Point(430, 298)
        Me.lblSummegrund.Name = "lblSummegrund"
        Me.lblSummegrund.Size = New System.Drawing.Size(100, 13)
        Me.lblSummegrund.TabIndex = 16
        Me.lblSummegrund.Text = ""
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(290, 328)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(130, 13)
        Me.Label55.TabIndex = 17
        Me.Label55.Text = "Gesamtabfluss:"
        '
        'lblSummeabfluss
        '
        Me.lblSummeabfluss.AutoSize = True
        Me.lblSummeabfluss.Location = New System.Drawing.Point(430, 328)
        Me.lblSummeabfluss.Name = "lblSummeabfluss"
        Me.lblSummeabfluss.Size = New System.Drawing.Size(100, 13)
        Me.lblSummeabfluss.TabIndex = 18
        Me.lblSummeabfluss.Text = ""
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(560, 215)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(150, 13)
        Me.Label58.TabIndex = 19
        Me.Label58.Text = "Bemessungsvorgabe:"
        '
        'cbxBemessung
        '
        Me.cbxBemessung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxBemessung.Items.AddRange(New Object() {"DIN 1986-100: r(5,5) Dach, r(5,2) Grundstück", "r(D,2) Dach und Grundstück", "r(D,3) Dach und Grundstück", "r(D,5) Dach und Grundstück", "r(D,10) Dach und Grundstück"})
        Me.cbxBemessung.Location = New System.Drawing.Point(560, 235)
        Me.cbxBemessung.Name = "cbxBemessung"
        Me.cbxBemessung.Size = New System.Drawing.Size(320, 21)
        Me.cbxBemessung.TabIndex = 20
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Controls.Add(Me.txtVmin)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.txtVmax)
        Me.GroupBox7.Location = New System.Drawing.Point(560, 265)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(155, 80)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.Text = "Fließgeschwindigkeit [m/s]"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(10, 25)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(45, 13)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "v min:"
        '
        'txtVmin
        '
        Me.txtVmin.Location = New System.Drawing.Point(60, 22)
        Me.txtVmin.Name = "txtVmin"
        Me.txtVmin.Size = New System.Drawing.Size(70, 20)
        Me.txtVmin.TabIndex = 1
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(10, 52)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(45, 13)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "v max:"
        '
        'txtVmax
        '
        Me.txtVmax.Location = New System.Drawing.Point(60, 49)
        Me.txtVmax.Name = "txtVmax"
        Me.txtVmax.Size = New System.Drawing.Size(70, 20)
        Me.txtVmax.TabIndex = 3
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rbtHd07)
        Me.GroupBox8.Controls.Add(Me.rbtHd1)
        Me.GroupBox8.Location = New System.Drawing.Point(725, 265)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(155, 80)
        Me.GroupBox8.TabIndex = 22
        Me.GroupBox8.Text = "Füllungsgrad"
        '
        'rbtHd07
        '
        Me.rbtHd07.AutoSize = True
        Me.rbtHd07.Location = New System.Drawing.Point(10, 22)
        Me.rbtHd07.Name = "rbtHd07"
        Me.rbtHd07.Size = New System.Drawing.Size(120, 17)
        Me.rbtHd07.TabIndex = 0
        Me.rbtHd07.Text = "h/d = 0,7"
        Me.rbtHd07.UseVisualStyleBackColor = True
        '
        'rbtHd1
        '
        Me.rbtHd1.AutoSize = True
        Me.rbtHd1.Location = New System.Drawing.Point(10, 48)
        Me.rbtHd1.Name = "rbtHd1"
        Me.rbtHd1.Size = New System.Drawing.Size(120, 17)
        Me.rbtHd1.TabIndex = 1
        Me.rbtHd1.Text = "h/d = 1,0"
        Me.rbtHd1.UseVisualStyleBackColor = True
        '
        'btnBerechnen
        '
        Me.btnBerechnen.Location = New System.Drawing.Point(560, 355)
        Me.btnBerechnen.Name = "btnBerechnen"
        Me.btnBerechnen.Size = New System.Drawing.Size(100, 25)
        Me.btnBerechnen.TabIndex = 23
        Me.btnBerechnen.Text = "Berechnen"
        Me.btnBerechnen.UseVisualStyleBackColor = True
        '
        'lbxQuerschnitte
        '
        Me.lbxQuerschnitte.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.lbxQuerschnitte.HorizontalScrollbar = True
        Me.lbxQuerschnitte.Location = New System.Drawing.Point(10, 390)
        Me.lbxQuerschnitte.Name = "lbxQuerschnitte"
        Me.lbxQuerschnitte.Size = New System.Drawing.Size(870, 150)
        Me.lbxQuerschnitte.TabIndex = 24
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BoFlut - Grundstücksentwässerung"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents DateiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrandtlColebrockToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ÖffnenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents EditorRegenspendeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents NeuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpeichernunterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AbflussbeiwerteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents Label47 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents chkDrossel As CheckBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lbxGleichung20 As ListBox
    Friend WithEvents txtQdr As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents cbxJaerigkeit As ComboBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents Label45 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label48 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents cbxKb As ComboBox
    Friend WithEvents txtLeitungsgefaelle As TextBox
    Friend WithEvents txtLeitungsquerschnitt As TextBox
    Friend WithEvents txt19pc As TextBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents txt18info As TextBox
    Friend WithEvents txtErgebnis18 As TextBox
    Friend WithEvents txtGleichung18 As TextBox
    Friend WithEvents cbxMaxereignis As ComboBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents cbxGelaendeneigung As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnChangeflaeche As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnDelflaeche As Button
    Friend WithEvents btnAddflaeche As Button
    Friend WithEvents lbxFlaeche As ListBox
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtPlanfirma As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents txtPlanmail As TextBox
    Friend WithEvents txtPlanhandy As TextBox
    Friend WithEvents txtPlantelefon As TextBox
    Friend WithEvents txtPlanort As TextBox
    Friend WithEvents txtPlanstrasse As TextBox
    Friend WithEvents txtPlanplaner As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txtEigmail As TextBox
    Friend WithEvents txtEighandy As TextBox
    Friend WithEvents txtEigtelefon As TextBox
    Friend WithEvents txtEigplzort As TextBox
    Friend WithEvents txtEigstrasse As TextBox
    Friend WithEvents txtEigname As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtObjbemerkung As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents txtObjplzort As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtObjstrasse As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtProjektname As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents lbxLeitung As ListBox
    Friend WithEvents lblRest As Label
    Friend WithEvents lblDach As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cbxLeitungregendauer As ComboBox
    Friend WithEvents cbxLeitungdach As ComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents cbxLeitunggrund As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents lblWasserdach As Label
    Friend WithEvents lblWassergrund As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents lblSummegrund As Label
    Friend WithEvents lblSummedach As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents lblSummeabfluss As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents txtVmin As TextBox
    Friend WithEvents txtVmax As TextBox
    Friend WithEvents btnBerechnen As Button
    Friend WithEvents lbxQuerschnitte As ListBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents rbtHd1 As RadioButton
    Friend WithEvents rbtHd07 As RadioButton
    Friend WithEvents cbxBemessung As ComboBox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
End Class
