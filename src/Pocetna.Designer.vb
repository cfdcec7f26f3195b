Partial Class Pocetna
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'iskljucivanje prozora
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMasa As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtKrutost As System.Windows.Forms.TextBox
    Friend WithEvents txtPrigusenje As System.Windows.Forms.TextBox
    Friend WithEvents txtPocetnaBrzina As System.Windows.Forms.TextBox
    Friend WithEvents txtPocetnoPomeranje As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOmegaSile As System.Windows.Forms.TextBox
    Friend WithEvents txtFo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuDatoteka As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOtvori As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSnimiPocetneVrednosti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSnimiGrafik As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuProracun As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuSnimiRezultateProracuna As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGrafikProlaznogOdgovora As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGrafikUstaljenogOdgovora As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGrafikUkupnogOdgovora As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtInkrementVremena As System.Windows.Forms.TextBox
    Friend WithEvents txtUkupnoVreme As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents pctGrafik As System.Windows.Forms.PictureBox
    Friend WithEvents txtRezultati As System.Windows.Forms.TextBox
    Friend WithEvents mnuRezultatiProracuna As System.Windows.Forms.MenuItem

    'iz programa mora ostati samo windows okucani kod
    'jer je ovu proceduru podesi VB.Net iz razloga 
    'funkcionalnosti!
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPrigusenje = New System.Windows.Forms.TextBox()
        Me.txtKrutost = New System.Windows.Forms.TextBox()
        Me.txtMasa = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtPocetnaBrzina = New System.Windows.Forms.TextBox()
        Me.txtPocetnoPomeranje = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtOmegaSile = New System.Windows.Forms.TextBox()
        Me.txtFo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuDatoteka = New System.Windows.Forms.MenuItem()
        Me.mnuOtvori = New System.Windows.Forms.MenuItem()
        Me.mnuSnimiPocetneVrednosti = New System.Windows.Forms.MenuItem()
        Me.mnuSnimiRezultateProracuna = New System.Windows.Forms.MenuItem()
        Me.mnuSnimiGrafik = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuProracun = New System.Windows.Forms.MenuItem()
        Me.mnuGrafikUkupnogOdgovora = New System.Windows.Forms.MenuItem()
        Me.mnuGrafikProlaznogOdgovora = New System.Windows.Forms.MenuItem()
        Me.mnuGrafikUstaljenogOdgovora = New System.Windows.Forms.MenuItem()
        Me.mnuRezultatiProracuna = New System.Windows.Forms.MenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtInkrementVremena = New System.Windows.Forms.TextBox()
        Me.txtUkupnoVreme = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtRezultati = New System.Windows.Forms.TextBox()
        Me.pctGrafik = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.pctGrafik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPrigusenje)
        Me.GroupBox1.Controls.Add(Me.txtKrutost)
        Me.GroupBox1.Controls.Add(Me.txtMasa)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 124)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Karakteristike modela"
        '
        'txtPrigusenje
        '
        Me.txtPrigusenje.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrigusenje.Location = New System.Drawing.Point(96, 88)
        Me.txtPrigusenje.MaxLength = 9
        Me.txtPrigusenje.Name = "txtPrigusenje"
        Me.txtPrigusenje.Size = New System.Drawing.Size(96, 26)
        Me.txtPrigusenje.TabIndex = 2
        Me.txtPrigusenje.Text = "10000"
        Me.txtPrigusenje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKrutost
        '
        Me.txtKrutost.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKrutost.Location = New System.Drawing.Point(96, 56)
        Me.txtKrutost.MaxLength = 9
        Me.txtKrutost.Name = "txtKrutost"
        Me.txtKrutost.Size = New System.Drawing.Size(96, 26)
        Me.txtKrutost.TabIndex = 1
        Me.txtKrutost.Text = "500"
        Me.txtKrutost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMasa
        '
        Me.txtMasa.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMasa.Location = New System.Drawing.Point(96, 24)
        Me.txtMasa.MaxLength = 9
        Me.txtMasa.Name = "txtMasa"
        Me.txtMasa.Size = New System.Drawing.Size(96, 26)
        Me.txtMasa.TabIndex = 0
        Me.txtMasa.Text = "100000"
        Me.txtMasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 32)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "c [kg/s]"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "k [kN/m]"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "m [kg]"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPocetnaBrzina)
        Me.GroupBox2.Controls.Add(Me.txtPocetnoPomeranje)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(216, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 88)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pocetni uslovi"
        '
        'txtPocetnaBrzina
        '
        Me.txtPocetnaBrzina.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPocetnaBrzina.Location = New System.Drawing.Point(96, 51)
        Me.txtPocetnaBrzina.MaxLength = 9
        Me.txtPocetnaBrzina.Name = "txtPocetnaBrzina"
        Me.txtPocetnaBrzina.Size = New System.Drawing.Size(96, 26)
        Me.txtPocetnaBrzina.TabIndex = 4
        Me.txtPocetnaBrzina.Text = "0.5"
        Me.txtPocetnaBrzina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPocetnoPomeranje
        '
        Me.txtPocetnoPomeranje.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPocetnoPomeranje.Location = New System.Drawing.Point(96, 19)
        Me.txtPocetnoPomeranje.MaxLength = 9
        Me.txtPocetnoPomeranje.Name = "txtPocetnoPomeranje"
        Me.txtPocetnoPomeranje.Size = New System.Drawing.Size(96, 26)
        Me.txtPocetnoPomeranje.TabIndex = 3
        Me.txtPocetnoPomeranje.Text = "0.01"
        Me.txtPocetnoPomeranje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 32)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "vo [m/s]"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 32)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "xo [m]"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtOmegaSile)
        Me.GroupBox3.Controls.Add(Me.txtFo)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(424, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 88)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Prinudna sila"
        '
        'txtOmegaSile
        '
        Me.txtOmegaSile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOmegaSile.Location = New System.Drawing.Point(96, 51)
        Me.txtOmegaSile.MaxLength = 9
        Me.txtOmegaSile.Name = "txtOmegaSile"
        Me.txtOmegaSile.Size = New System.Drawing.Size(96, 26)
        Me.txtOmegaSile.TabIndex = 6
        Me.txtOmegaSile.Text = "5"
        Me.txtOmegaSile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFo
        '
        Me.txtFo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFo.Location = New System.Drawing.Point(96, 19)
        Me.txtFo.MaxLength = 9
        Me.txtFo.Name = "txtFo"
        Me.txtFo.Size = New System.Drawing.Size(96, 26)
        Me.txtFo.TabIndex = 5
        Me.txtFo.Text = "150"
        Me.txtFo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 32)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "O [rad/s]"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 32)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Fo [kN]"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDatoteka, Me.mnuProracun})
        Me.MainMenu1.Name = "MainMenu1"
        '
        'mnuDatoteka
        '
        Me.mnuDatoteka.Index = 0
        Me.mnuDatoteka.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOtvori, Me.mnuSnimiPocetneVrednosti, Me.mnuSnimiRezultateProracuna, Me.mnuSnimiGrafik, Me.MenuItem1, Me.mnuExit})
        Me.mnuDatoteka.Name = "mnuDatoteka"
        Me.mnuDatoteka.Text = "&Datoteka"
        '
        'mnuOtvori
        '
        Me.mnuOtvori.Index = 0
        Me.mnuOtvori.Name = "mnuOtvori"
        Me.mnuOtvori.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuOtvori.Text = "&Otvori"
        '
        'mnuSnimiPocetneVrednosti
        '
        Me.mnuSnimiPocetneVrednosti.Index = 1
        Me.mnuSnimiPocetneVrednosti.Name = "mnuSnimiPocetneVrednosti"
        Me.mnuSnimiPocetneVrednosti.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuSnimiPocetneVrednosti.Text = "Snimi pocetne vrednosti"
        '
        'mnuSnimiRezultateProracuna
        '
        Me.mnuSnimiRezultateProracuna.Index = 2
        Me.mnuSnimiRezultateProracuna.Name = "mnuSnimiRezultateProracuna"
        Me.mnuSnimiRezultateProracuna.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.mnuSnimiRezultateProracuna.Text = "Snimi rezultate proracuna"
        '
        'mnuSnimiGrafik
        '
        Me.mnuSnimiGrafik.Enabled = False
        Me.mnuSnimiGrafik.Index = 3
        Me.mnuSnimiGrafik.Name = "mnuSnimiGrafik"
        Me.mnuSnimiGrafik.Text = "Snimi grafik"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Name = "MenuItem1"
        Me.MenuItem1.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 5
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
        Me.mnuExit.Text = "E&xit"
        '
        'mnuProracun
        '
        Me.mnuProracun.Index = 1
        Me.mnuProracun.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGrafikUkupnogOdgovora, Me.mnuGrafikProlaznogOdgovora, Me.mnuGrafikUstaljenogOdgovora, Me.mnuRezultatiProracuna})
        Me.mnuProracun.Name = "mnuProracun"
        Me.mnuProracun.Text = "&Proracun"
        '
        'mnuGrafikUkupnogOdgovora
        '
        Me.mnuGrafikUkupnogOdgovora.Index = 0
        Me.mnuGrafikUkupnogOdgovora.Name = "mnuGrafikUkupnogOdgovora"
        Me.mnuGrafikUkupnogOdgovora.Text = "Proracun i grafik ukupnog odgovora"
        '
        'mnuGrafikProlaznogOdgovora
        '
        Me.mnuGrafikProlaznogOdgovora.Index = 1
        Me.mnuGrafikProlaznogOdgovora.Name = "mnuGrafikProlaznogOdgovora"
        Me.mnuGrafikProlaznogOdgovora.Text = "Proracun i grafik prolaznog odgovora"
        '
        'mnuGrafikUstaljenogOdgovora
        '
        Me.mnuGrafikUstaljenogOdgovora.Index = 2
        Me.mnuGrafikUstaljenogOdgovora.Name = "mnuGrafikUstaljenogOdgovora"
        Me.mnuGrafikUstaljenogOdgovora.Text = "Proracun i grafik ustaljenog odgovora"
        '
        'mnuRezultatiProracuna
        '
        Me.mnuRezultatiProracuna.Index = 3
        Me.mnuRezultatiProracuna.Name = "mnuRezultatiProracuna"
        Me.mnuRezultatiProracuna.Text = "&Rezultati proracuna"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(8, 144)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(616, 24)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(608, 0)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Ukupni"
        Me.TabPage1.ToolTipText = "Ukupni odgovor"
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(608, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Prolazni"
        Me.TabPage2.ToolTipText = "Prolazni odgovor"
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(608, 0)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ustaljeni"
        Me.TabPage3.ToolTipText = "Ustaljeni odgovor"
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(608, 0)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Rezultati"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtInkrementVremena)
        Me.GroupBox4.Controls.Add(Me.txtUkupnoVreme)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Location = New System.Drawing.Point(216, 104)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(408, 56)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Intervali vremena za proracun"
        '
        'txtInkrementVremena
        '
        Me.txtInkrementVremena.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInkrementVremena.Location = New System.Drawing.Point(304, 19)
        Me.txtInkrementVremena.MaxLength = 9
        Me.txtInkrementVremena.Name = "txtInkrementVremena"
        Me.txtInkrementVremena.Size = New System.Drawing.Size(96, 26)
        Me.txtInkrementVremena.TabIndex = 4
        Me.txtInkrementVremena.Text = "0.1"
        Me.txtInkrementVremena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUkupnoVreme
        '
        Me.txtUkupnoVreme.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUkupnoVreme.Location = New System.Drawing.Point(96, 19)
        Me.txtUkupnoVreme.MaxLength = 9
        Me.txtUkupnoVreme.Name = "txtUkupnoVreme"
        Me.txtUkupnoVreme.Size = New System.Drawing.Size(96, 26)
        Me.txtUkupnoVreme.TabIndex = 7
        Me.txtUkupnoVreme.Text = "100"
        Me.txtUkupnoVreme.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(200, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 32)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "inkrement vremena proracuna [s]"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 32)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "ukupno vreme za proracun [s]"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRezultati
        '
        Me.txtRezultati.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRezultati.AutoSize = False
        Me.txtRezultati.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRezultati.Location = New System.Drawing.Point(8, 168)
        Me.txtRezultati.Multiline = True
        Me.txtRezultati.Name = "txtRezultati"
        Me.txtRezultati.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRezultati.Size = New System.Drawing.Size(616, 210)
        Me.txtRezultati.TabIndex = 12
        '
        'pctGrafik
        '
        Me.pctGrafik.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pctGrafik.BackColor = System.Drawing.Color.White
        Me.pctGrafik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctGrafik.Location = New System.Drawing.Point(8, 170)
        Me.pctGrafik.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.pctGrafik.Name = "pctGrafik"
        Me.pctGrafik.Size = New System.Drawing.Size(616, 208)
        Me.pctGrafik.TabIndex = 13
        Me.pctGrafik.TabStop = False
        '
        'Pocetna
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(632, 390)
        Me.Controls.Add(Me.pctGrafik)
        Me.Controls.Add(Me.txtRezultati)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Menu = Me.MainMenu1
        Me.Name = "Pocetna"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistemi sa jednim stepenom slobode pomeranja - SDOF"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.pctGrafik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
