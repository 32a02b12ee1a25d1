<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.cmdNytDokument = New System.Windows.Forms.ToolStripButton()
        Me.cmdSepNytDokument = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdVisDetaljer = New System.Windows.Forms.ToolStripButton()
        Me.cmdRediger = New System.Windows.Forms.ToolStripButton()
        Me.cmdHjemmeside = New System.Windows.Forms.ToolStripButton()
        Me.cmdSlet = New System.Windows.Forms.ToolStripButton()
        Me.cmdKopier = New System.Windows.Forms.ToolStripDropDownButton()
        Me.cmdKopierTitel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdKopierBrugernavn = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdKopierAdgangskode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdKopierHjemmeside = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdKopierNoter = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdSepIndstillinger = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdIndstillinger = New System.Windows.Forms.ToolStripButton()
        Me.cmdSepOm = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdOm = New System.Windows.Forms.ToolStripButton()
        Me.cmdSøg = New System.Windows.Forms.ToolStripTextBox()
        Me.ssMain = New System.Windows.Forms.StatusStrip()
        Me.sbText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmVisDetaljer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmRediger = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmHjemmeside = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmSlet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmKopier = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmKopierTitel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmKopierBrugernavn = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmKopierAdgangskode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmKopierHjemmeside = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmKopierNoter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ils32 = New System.Windows.Forms.ImageList(Me.components)
        Me.ils16 = New System.Windows.Forms.ImageList(Me.components)
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.FilerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNytDokument = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRydAlleData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImporterData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEksporterData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAfslut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDokument = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVisDetaljer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRediger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHjemmeside = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSlet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKopier = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKopierTitel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKopierBrugernavn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKopierAdgangskode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKopierHjemmeside = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKopierNoter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVis = New System.Windows.Forms.ToolStripMenuItem()
        Me.SøgefeltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSøgefeltMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSøgefeltToolbar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVærktøjslinje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKolonner = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatusbar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDetaljer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStoreIkoner = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFliser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGitterlinjer = New System.Windows.Forms.ToolStripMenuItem()
        Me.FunktionerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndstillinger = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGenerer = New System.Windows.Forms.ToolStripMenuItem()
        Me.HjælpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSøg = New System.Windows.Forms.ToolStripTextBox()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.cmdDummy = New System.Windows.Forms.Button()
        Me.lvMain = New Kryptering.ListViewEx()
        Me.colTitel = New System.Windows.Forms.ColumnHeader()
        Me.colBrugernavn = New System.Windows.Forms.ColumnHeader()
        Me.colAdgangskode = New System.Windows.Forms.ColumnHeader()
        Me.colHjemmeside = New System.Windows.Forms.ColumnHeader()
        Me.colNoter = New System.Windows.Forms.ColumnHeader()
        Me.tsMain.SuspendLayout()
        Me.ssMain.SuspendLayout()
        Me.cmMain.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsMain
        '
        Me.tsMain.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tsMain.GripMargin = New System.Windows.Forms.Padding(5, 0, 4, 0)
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNytDokument, Me.cmdSepNytDokument, Me.cmdVisDetaljer, Me.cmdRediger, Me.cmdHjemmeside, Me.cmdSlet, Me.cmdKopier, Me.cmdSepIndstillinger, Me.cmdIndstillinger, Me.cmdSepOm, Me.cmdOm, Me.cmdSøg})
        Me.tsMain.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsMain.Location = New System.Drawing.Point(0, 24)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(832, 44)
        Me.tsMain.TabIndex = 1
        Me.tsMain.Text = "ToolStrip1"
        '
        'cmdNytDokument
        '
        Me.cmdNytDokument.Image = CType(resources.GetObject("cmdNytDokument.Image"), System.Drawing.Image)
        Me.cmdNytDokument.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdNytDokument.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNytDokument.Name = "cmdNytDokument"
        Me.cmdNytDokument.Size = New System.Drawing.Size(78, 41)
        Me.cmdNytDokument.Text = "Nyt dokument"
        Me.cmdNytDokument.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdSepNytDokument
        '
        Me.cmdSepNytDokument.Name = "cmdSepNytDokument"
        Me.cmdSepNytDokument.Size = New System.Drawing.Size(6, 44)
        '
        'cmdVisDetaljer
        '
        Me.cmdVisDetaljer.Enabled = False
        Me.cmdVisDetaljer.Image = CType(resources.GetObject("cmdVisDetaljer.Image"), System.Drawing.Image)
        Me.cmdVisDetaljer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdVisDetaljer.Name = "cmdVisDetaljer"
        Me.cmdVisDetaljer.Size = New System.Drawing.Size(49, 41)
        Me.cmdVisDetaljer.Text = "Detaljer"
        Me.cmdVisDetaljer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdRediger
        '
        Me.cmdRediger.Enabled = False
        Me.cmdRediger.Image = CType(resources.GetObject("cmdRediger.Image"), System.Drawing.Image)
        Me.cmdRediger.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRediger.Name = "cmdRediger"
        Me.cmdRediger.Size = New System.Drawing.Size(48, 41)
        Me.cmdRediger.Text = "Rediger"
        Me.cmdRediger.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdHjemmeside
        '
        Me.cmdHjemmeside.Enabled = False
        Me.cmdHjemmeside.Image = CType(resources.GetObject("cmdHjemmeside.Image"), System.Drawing.Image)
        Me.cmdHjemmeside.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHjemmeside.Name = "cmdHjemmeside"
        Me.cmdHjemmeside.Size = New System.Drawing.Size(68, 41)
        Me.cmdHjemmeside.Text = "Hjemmeside"
        Me.cmdHjemmeside.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdSlet
        '
        Me.cmdSlet.Enabled = False
        Me.cmdSlet.Image = CType(resources.GetObject("cmdSlet.Image"), System.Drawing.Image)
        Me.cmdSlet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSlet.Name = "cmdSlet"
        Me.cmdSlet.Size = New System.Drawing.Size(29, 41)
        Me.cmdSlet.Text = "Slet"
        Me.cmdSlet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdKopier
        '
        Me.cmdKopier.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdKopierTitel, Me.ToolStripSeparator18, Me.cmdKopierBrugernavn, Me.cmdKopierAdgangskode, Me.ToolStripSeparator19, Me.cmdKopierHjemmeside, Me.cmdKopierNoter})
        Me.cmdKopier.Image = CType(resources.GetObject("cmdKopier.Image"), System.Drawing.Image)
        Me.cmdKopier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdKopier.Name = "cmdKopier"
        Me.cmdKopier.Size = New System.Drawing.Size(50, 41)
        Me.cmdKopier.Text = "Kopier"
        Me.cmdKopier.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdKopierTitel
        '
        Me.cmdKopierTitel.Enabled = False
        Me.cmdKopierTitel.Name = "cmdKopierTitel"
        Me.cmdKopierTitel.Size = New System.Drawing.Size(139, 22)
        Me.cmdKopierTitel.Text = "Titel"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(136, 6)
        '
        'cmdKopierBrugernavn
        '
        Me.cmdKopierBrugernavn.Enabled = False
        Me.cmdKopierBrugernavn.Name = "cmdKopierBrugernavn"
        Me.cmdKopierBrugernavn.Size = New System.Drawing.Size(139, 22)
        Me.cmdKopierBrugernavn.Text = "Brugernavn"
        '
        'cmdKopierAdgangskode
        '
        Me.cmdKopierAdgangskode.Enabled = False
        Me.cmdKopierAdgangskode.Name = "cmdKopierAdgangskode"
        Me.cmdKopierAdgangskode.Size = New System.Drawing.Size(139, 22)
        Me.cmdKopierAdgangskode.Text = "Adgangskode"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(136, 6)
        '
        'cmdKopierHjemmeside
        '
        Me.cmdKopierHjemmeside.Enabled = False
        Me.cmdKopierHjemmeside.Name = "cmdKopierHjemmeside"
        Me.cmdKopierHjemmeside.Size = New System.Drawing.Size(139, 22)
        Me.cmdKopierHjemmeside.Text = "Hjemmeside"
        '
        'cmdKopierNoter
        '
        Me.cmdKopierNoter.Enabled = False
        Me.cmdKopierNoter.Name = "cmdKopierNoter"
        Me.cmdKopierNoter.Size = New System.Drawing.Size(139, 22)
        Me.cmdKopierNoter.Text = "Noter"
        '
        'cmdSepIndstillinger
        '
        Me.cmdSepIndstillinger.Name = "cmdSepIndstillinger"
        Me.cmdSepIndstillinger.Size = New System.Drawing.Size(6, 44)
        '
        'cmdIndstillinger
        '
        Me.cmdIndstillinger.Image = CType(resources.GetObject("cmdIndstillinger.Image"), System.Drawing.Image)
        Me.cmdIndstillinger.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdIndstillinger.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdIndstillinger.Name = "cmdIndstillinger"
        Me.cmdIndstillinger.Padding = New System.Windows.Forms.Padding(4)
        Me.cmdIndstillinger.Size = New System.Drawing.Size(74, 41)
        Me.cmdIndstillinger.Text = "Indstillinger"
        Me.cmdIndstillinger.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdSepOm
        '
        Me.cmdSepOm.Name = "cmdSepOm"
        Me.cmdSepOm.Size = New System.Drawing.Size(6, 44)
        '
        'cmdOm
        '
        Me.cmdOm.Image = CType(resources.GetObject("cmdOm.Image"), System.Drawing.Image)
        Me.cmdOm.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdOm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOm.Name = "cmdOm"
        Me.cmdOm.Padding = New System.Windows.Forms.Padding(4)
        Me.cmdOm.Size = New System.Drawing.Size(88, 41)
        Me.cmdOm.Text = "Om Kryptering"
        Me.cmdOm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdSøg
        '
        Me.cmdSøg.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdSøg.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdSøg.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cmdSøg.Margin = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.cmdSøg.Name = "cmdSøg"
        Me.cmdSøg.Size = New System.Drawing.Size(200, 44)
        Me.cmdSøg.Text = "Søg ..."
        '
        'ssMain
        '
        Me.ssMain.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sbText, Me.ToolStripStatusLabel1})
        Me.ssMain.Location = New System.Drawing.Point(0, 419)
        Me.ssMain.Name = "ssMain"
        Me.ssMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.ssMain.Size = New System.Drawing.Size(832, 22)
        Me.ssMain.TabIndex = 4
        Me.ssMain.Text = "StatusStrip1"
        '
        'sbText
        '
        Me.sbText.Name = "sbText"
        Me.sbText.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'cmMain
        '
        Me.cmMain.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmVisDetaljer, Me.ToolStripSeparator10, Me.cmRediger, Me.cmHjemmeside, Me.ToolStripSeparator12, Me.cmSlet, Me.ToolStripSeparator21, Me.cmKopier})
        Me.cmMain.Name = "cmMain"
        Me.cmMain.Size = New System.Drawing.Size(132, 132)
        '
        'cmVisDetaljer
        '
        Me.cmVisDetaljer.Enabled = False
        Me.cmVisDetaljer.Image = CType(resources.GetObject("cmVisDetaljer.Image"), System.Drawing.Image)
        Me.cmVisDetaljer.Name = "cmVisDetaljer"
        Me.cmVisDetaljer.Size = New System.Drawing.Size(131, 22)
        Me.cmVisDetaljer.Text = "Vis detaljer"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(128, 6)
        '
        'cmRediger
        '
        Me.cmRediger.Enabled = False
        Me.cmRediger.Image = CType(resources.GetObject("cmRediger.Image"), System.Drawing.Image)
        Me.cmRediger.Name = "cmRediger"
        Me.cmRediger.Size = New System.Drawing.Size(131, 22)
        Me.cmRediger.Text = "Rediger"
        '
        'cmHjemmeside
        '
        Me.cmHjemmeside.Enabled = False
        Me.cmHjemmeside.Image = CType(resources.GetObject("cmHjemmeside.Image"), System.Drawing.Image)
        Me.cmHjemmeside.Name = "cmHjemmeside"
        Me.cmHjemmeside.Size = New System.Drawing.Size(131, 22)
        Me.cmHjemmeside.Text = "Hjemmeside"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(128, 6)
        '
        'cmSlet
        '
        Me.cmSlet.Enabled = False
        Me.cmSlet.Image = CType(resources.GetObject("cmSlet.Image"), System.Drawing.Image)
        Me.cmSlet.Name = "cmSlet"
        Me.cmSlet.Size = New System.Drawing.Size(131, 22)
        Me.cmSlet.Text = "Slet"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(128, 6)
        '
        'cmKopier
        '
        Me.cmKopier.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmKopierTitel, Me.ToolStripSeparator1, Me.cmKopierBrugernavn, Me.cmKopierAdgangskode, Me.ToolStripSeparator2, Me.cmKopierHjemmeside, Me.cmKopierNoter})
        Me.cmKopier.Image = CType(resources.GetObject("cmKopier.Image"), System.Drawing.Image)
        Me.cmKopier.Name = "cmKopier"
        Me.cmKopier.Size = New System.Drawing.Size(131, 22)
        Me.cmKopier.Text = "Kopier"
        '
        'cmKopierTitel
        '
        Me.cmKopierTitel.Enabled = False
        Me.cmKopierTitel.Name = "cmKopierTitel"
        Me.cmKopierTitel.Size = New System.Drawing.Size(139, 22)
        Me.cmKopierTitel.Text = "Titel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(136, 6)
        '
        'cmKopierBrugernavn
        '
        Me.cmKopierBrugernavn.Enabled = False
        Me.cmKopierBrugernavn.Name = "cmKopierBrugernavn"
        Me.cmKopierBrugernavn.Size = New System.Drawing.Size(139, 22)
        Me.cmKopierBrugernavn.Text = "Brugernavn"
        '
        'cmKopierAdgangskode
        '
        Me.cmKopierAdgangskode.Enabled = False
        Me.cmKopierAdgangskode.Name = "cmKopierAdgangskode"
        Me.cmKopierAdgangskode.Size = New System.Drawing.Size(139, 22)
        Me.cmKopierAdgangskode.Text = "Adgangskode"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(136, 6)
        '
        'cmKopierHjemmeside
        '
        Me.cmKopierHjemmeside.Enabled = False
        Me.cmKopierHjemmeside.Name = "cmKopierHjemmeside"
        Me.cmKopierHjemmeside.Size = New System.Drawing.Size(139, 22)
        Me.cmKopierHjemmeside.Text = "Hjemmeside"
        '
        'cmKopierNoter
        '
        Me.cmKopierNoter.Enabled = False
        Me.cmKopierNoter.Name = "cmKopierNoter"
        Me.cmKopierNoter.Size = New System.Drawing.Size(139, 22)
        Me.cmKopierNoter.Text = "Noter"
        '
        'ils32
        '
        Me.ils32.ImageStream = CType(resources.GetObject("ils32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ils32.TransparentColor = System.Drawing.Color.Transparent
        Me.ils32.Images.SetKeyName(0, "Ny_32.ico")
        Me.ils32.Images.SetKeyName(1, "Opdater.ico")
        Me.ils32.Images.SetKeyName(2, "Properties.ico")
        Me.ils32.Images.SetKeyName(3, "Wizard.ico")
        Me.ils32.Images.SetKeyName(4, "Hjælp.ico")
        Me.ils32.Images.SetKeyName(5, "Visitkort.ico")
        Me.ils32.Images.SetKeyName(6, "Fil_32.ico")
        Me.ils32.Images.SetKeyName(7, "Fil_32.ico")
        '
        'ils16
        '
        Me.ils16.ImageStream = CType(resources.GetObject("ils16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ils16.TransparentColor = System.Drawing.Color.Transparent
        Me.ils16.Images.SetKeyName(0, "Ny.ico")
        Me.ils16.Images.SetKeyName(1, "Opdater.ico")
        Me.ils16.Images.SetKeyName(2, "Properties.ico")
        Me.ils16.Images.SetKeyName(3, "Wizard.ico")
        Me.ils16.Images.SetKeyName(4, "Hjælp.ico")
        Me.ils16.Images.SetKeyName(5, "Fil_16.ico")
        Me.ils16.Images.SetKeyName(6, "Fil_16.ico")
        '
        'dlgOpen
        '
        Me.dlgOpen.Filter = "Krypteret fil|*.ktf|Alle filer|*.*"
        '
        'mnuMain
        '
        Me.mnuMain.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.mnuMain.GripMargin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.mnuMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilerToolStripMenuItem, Me.mnuDokument, Me.mnuVis, Me.FunktionerToolStripMenuItem, Me.HjælpToolStripMenuItem, Me.mnuSøg})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(832, 24)
        Me.mnuMain.TabIndex = 0
        Me.mnuMain.Text = "MenuStrip1"
        '
        'FilerToolStripMenuItem
        '
        Me.FilerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNytDokument, Me.ToolStripSeparator6, Me.mnuRydAlleData, Me.ToolStripSeparator7, Me.mnuImporterData, Me.mnuEksporterData, Me.ToolStripSeparator4, Me.mnuAfslut})
        Me.FilerToolStripMenuItem.Name = "FilerToolStripMenuItem"
        Me.FilerToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.FilerToolStripMenuItem.Text = "Filer"
        '
        'mnuNytDokument
        '
        Me.mnuNytDokument.Image = CType(resources.GetObject("mnuNytDokument.Image"), System.Drawing.Image)
        Me.mnuNytDokument.Name = "mnuNytDokument"
        Me.mnuNytDokument.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNytDokument.Size = New System.Drawing.Size(180, 22)
        Me.mnuNytDokument.Text = "Nyt dokument"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(177, 6)
        '
        'mnuRydAlleData
        '
        Me.mnuRydAlleData.Name = "mnuRydAlleData"
        Me.mnuRydAlleData.Size = New System.Drawing.Size(180, 22)
        Me.mnuRydAlleData.Text = "Ryd alt"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(177, 6)
        '
        'mnuImporterData
        '
        Me.mnuImporterData.Name = "mnuImporterData"
        Me.mnuImporterData.Size = New System.Drawing.Size(180, 22)
        Me.mnuImporterData.Text = "Importer"
        '
        'mnuEksporterData
        '
        Me.mnuEksporterData.Name = "mnuEksporterData"
        Me.mnuEksporterData.Size = New System.Drawing.Size(180, 22)
        Me.mnuEksporterData.Text = "Eksporter"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'mnuAfslut
        '
        Me.mnuAfslut.Name = "mnuAfslut"
        Me.mnuAfslut.Size = New System.Drawing.Size(180, 22)
        Me.mnuAfslut.Text = "Afslut"
        '
        'mnuDokument
        '
        Me.mnuDokument.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVisDetaljer, Me.ToolStripSeparator13, Me.mnuRediger, Me.mnuHjemmeside, Me.ToolStripSeparator14, Me.mnuSlet, Me.ToolStripSeparator20, Me.mnuKopier})
        Me.mnuDokument.Name = "mnuDokument"
        Me.mnuDokument.Size = New System.Drawing.Size(67, 20)
        Me.mnuDokument.Text = "Dokument"
        '
        'mnuVisDetaljer
        '
        Me.mnuVisDetaljer.Enabled = False
        Me.mnuVisDetaljer.Image = CType(resources.GetObject("mnuVisDetaljer.Image"), System.Drawing.Image)
        Me.mnuVisDetaljer.Name = "mnuVisDetaljer"
        Me.mnuVisDetaljer.Size = New System.Drawing.Size(152, 22)
        Me.mnuVisDetaljer.Text = "Vis detaljer"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(149, 6)
        '
        'mnuRediger
        '
        Me.mnuRediger.Enabled = False
        Me.mnuRediger.Image = CType(resources.GetObject("mnuRediger.Image"), System.Drawing.Image)
        Me.mnuRediger.Name = "mnuRediger"
        Me.mnuRediger.Size = New System.Drawing.Size(152, 22)
        Me.mnuRediger.Text = "Rediger"
        '
        'mnuHjemmeside
        '
        Me.mnuHjemmeside.Enabled = False
        Me.mnuHjemmeside.Image = CType(resources.GetObject("mnuHjemmeside.Image"), System.Drawing.Image)
        Me.mnuHjemmeside.Name = "mnuHjemmeside"
        Me.mnuHjemmeside.Size = New System.Drawing.Size(152, 22)
        Me.mnuHjemmeside.Text = "Åbn hjemmeside"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(149, 6)
        '
        'mnuSlet
        '
        Me.mnuSlet.Enabled = False
        Me.mnuSlet.Image = CType(resources.GetObject("mnuSlet.Image"), System.Drawing.Image)
        Me.mnuSlet.Name = "mnuSlet"
        Me.mnuSlet.Size = New System.Drawing.Size(152, 22)
        Me.mnuSlet.Text = "Slet"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(149, 6)
        '
        'mnuKopier
        '
        Me.mnuKopier.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKopierTitel, Me.ToolStripSeparator15, Me.mnuKopierBrugernavn, Me.mnuKopierAdgangskode, Me.ToolStripSeparator16, Me.mnuKopierHjemmeside, Me.mnuKopierNoter})
        Me.mnuKopier.Image = CType(resources.GetObject("mnuKopier.Image"), System.Drawing.Image)
        Me.mnuKopier.Name = "mnuKopier"
        Me.mnuKopier.Size = New System.Drawing.Size(152, 22)
        Me.mnuKopier.Text = "Kopier"
        '
        'mnuKopierTitel
        '
        Me.mnuKopierTitel.Enabled = False
        Me.mnuKopierTitel.Name = "mnuKopierTitel"
        Me.mnuKopierTitel.Size = New System.Drawing.Size(139, 22)
        Me.mnuKopierTitel.Text = "Titel"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(136, 6)
        '
        'mnuKopierBrugernavn
        '
        Me.mnuKopierBrugernavn.Enabled = False
        Me.mnuKopierBrugernavn.Name = "mnuKopierBrugernavn"
        Me.mnuKopierBrugernavn.Size = New System.Drawing.Size(139, 22)
        Me.mnuKopierBrugernavn.Text = "Brugernavn"
        '
        'mnuKopierAdgangskode
        '
        Me.mnuKopierAdgangskode.Enabled = False
        Me.mnuKopierAdgangskode.Name = "mnuKopierAdgangskode"
        Me.mnuKopierAdgangskode.Size = New System.Drawing.Size(139, 22)
        Me.mnuKopierAdgangskode.Text = "Adgangskode"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(136, 6)
        '
        'mnuKopierHjemmeside
        '
        Me.mnuKopierHjemmeside.Enabled = False
        Me.mnuKopierHjemmeside.Name = "mnuKopierHjemmeside"
        Me.mnuKopierHjemmeside.Size = New System.Drawing.Size(139, 22)
        Me.mnuKopierHjemmeside.Text = "Hjemmeside"
        '
        'mnuKopierNoter
        '
        Me.mnuKopierNoter.Enabled = False
        Me.mnuKopierNoter.Name = "mnuKopierNoter"
        Me.mnuKopierNoter.Size = New System.Drawing.Size(139, 22)
        Me.mnuKopierNoter.Text = "Noter"
        '
        'mnuVis
        '
        Me.mnuVis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SøgefeltToolStripMenuItem, Me.ToolStripSeparator8, Me.mnuVærktøjslinje, Me.mnuKolonner, Me.mnuStatusbar, Me.ToolStripSeparator5, Me.mnuDetaljer, Me.mnuStoreIkoner, Me.mnuFliser, Me.ToolStripSeparator9, Me.mnuGitterlinjer})
        Me.mnuVis.Name = "mnuVis"
        Me.mnuVis.Size = New System.Drawing.Size(32, 20)
        Me.mnuVis.Text = "Vis"
        '
        'SøgefeltToolStripMenuItem
        '
        Me.SøgefeltToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSøgefeltMenu, Me.mnuSøgefeltToolbar})
        Me.SøgefeltToolStripMenuItem.Name = "SøgefeltToolStripMenuItem"
        Me.SøgefeltToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SøgefeltToolStripMenuItem.Text = "Søgefelt"
        '
        'mnuSøgefeltMenu
        '
        Me.mnuSøgefeltMenu.Name = "mnuSøgefeltMenu"
        Me.mnuSøgefeltMenu.Size = New System.Drawing.Size(157, 22)
        Me.mnuSøgefeltMenu.Text = "På menulinjen"
        '
        'mnuSøgefeltToolbar
        '
        Me.mnuSøgefeltToolbar.Checked = True
        Me.mnuSøgefeltToolbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSøgefeltToolbar.Name = "mnuSøgefeltToolbar"
        Me.mnuSøgefeltToolbar.Size = New System.Drawing.Size(157, 22)
        Me.mnuSøgefeltToolbar.Text = "På værktøjslinjen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(168, 6)
        '
        'mnuVærktøjslinje
        '
        Me.mnuVærktøjslinje.Checked = True
        Me.mnuVærktøjslinje.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuVærktøjslinje.Name = "mnuVærktøjslinje"
        Me.mnuVærktøjslinje.Size = New System.Drawing.Size(171, 22)
        Me.mnuVærktøjslinje.Text = "Værktøjslinje"
        '
        'mnuKolonner
        '
        Me.mnuKolonner.Checked = True
        Me.mnuKolonner.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuKolonner.Name = "mnuKolonner"
        Me.mnuKolonner.Size = New System.Drawing.Size(171, 22)
        Me.mnuKolonner.Text = "Kolonne overskrifter"
        '
        'mnuStatusbar
        '
        Me.mnuStatusbar.Checked = True
        Me.mnuStatusbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStatusbar.Name = "mnuStatusbar"
        Me.mnuStatusbar.Size = New System.Drawing.Size(171, 22)
        Me.mnuStatusbar.Text = "Statusbar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(168, 6)
        '
        'mnuDetaljer
        '
        Me.mnuDetaljer.Checked = True
        Me.mnuDetaljer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDetaljer.Name = "mnuDetaljer"
        Me.mnuDetaljer.Size = New System.Drawing.Size(171, 22)
        Me.mnuDetaljer.Text = "Detaljer"
        '
        'mnuStoreIkoner
        '
        Me.mnuStoreIkoner.Name = "mnuStoreIkoner"
        Me.mnuStoreIkoner.Size = New System.Drawing.Size(171, 22)
        Me.mnuStoreIkoner.Text = "Store ikoner"
        '
        'mnuFliser
        '
        Me.mnuFliser.Name = "mnuFliser"
        Me.mnuFliser.Size = New System.Drawing.Size(171, 22)
        Me.mnuFliser.Text = "Fliser"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(168, 6)
        '
        'mnuGitterlinjer
        '
        Me.mnuGitterlinjer.Name = "mnuGitterlinjer"
        Me.mnuGitterlinjer.Size = New System.Drawing.Size(171, 22)
        Me.mnuGitterlinjer.Text = "Vis gitterlinjer"
        '
        'FunktionerToolStripMenuItem
        '
        Me.FunktionerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIndstillinger, Me.ToolStripSeparator3, Me.mnuGenerer})
        Me.FunktionerToolStripMenuItem.Name = "FunktionerToolStripMenuItem"
        Me.FunktionerToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.FunktionerToolStripMenuItem.Text = "Funktioner"
        '
        'mnuIndstillinger
        '
        Me.mnuIndstillinger.Image = CType(resources.GetObject("mnuIndstillinger.Image"), System.Drawing.Image)
        Me.mnuIndstillinger.Name = "mnuIndstillinger"
        Me.mnuIndstillinger.Size = New System.Drawing.Size(154, 22)
        Me.mnuIndstillinger.Text = "Indstillinger"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(151, 6)
        '
        'mnuGenerer
        '
        Me.mnuGenerer.Name = "mnuGenerer"
        Me.mnuGenerer.Size = New System.Drawing.Size(154, 22)
        Me.mnuGenerer.Text = "Generer en kode"
        '
        'HjælpToolStripMenuItem
        '
        Me.HjælpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOm})
        Me.HjælpToolStripMenuItem.Name = "HjælpToolStripMenuItem"
        Me.HjælpToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.HjælpToolStripMenuItem.Text = "Hjælp"
        '
        'mnuOm
        '
        Me.mnuOm.Image = CType(resources.GetObject("mnuOm.Image"), System.Drawing.Image)
        Me.mnuOm.Name = "mnuOm"
        Me.mnuOm.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuOm.Size = New System.Drawing.Size(162, 22)
        Me.mnuOm.Text = "Om Kryptering"
        '
        'mnuSøg
        '
        Me.mnuSøg.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuSøg.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.mnuSøg.Margin = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.mnuSøg.Name = "mnuSøg"
        Me.mnuSøg.Size = New System.Drawing.Size(200, 23)
        Me.mnuSøg.Text = "Søg ..."
        Me.mnuSøg.Visible = False
        '
        'dlgSave
        '
        Me.dlgSave.Filter = "Krypteret fil|*.ktf|Alle filer|*.*"
        '
        'cmdDummy
        '
        Me.cmdDummy.Location = New System.Drawing.Point(-200, -200)
        Me.cmdDummy.Name = "cmdDummy"
        Me.cmdDummy.Size = New System.Drawing.Size(96, 41)
        Me.cmdDummy.TabIndex = 2
        Me.cmdDummy.Text = "Button1"
        Me.cmdDummy.UseVisualStyleBackColor = True
        '
        'lvMain
        '
        Me.lvMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMain.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTitel, Me.colBrugernavn, Me.colAdgangskode, Me.colHjemmeside, Me.colNoter})
        Me.lvMain.ContextMenuStrip = Me.cmMain
        Me.lvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMain.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvMain.FullRowSelect = True
        Me.lvMain.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvMain.HighlightItemUnderMouse = False
        Me.lvMain.LargeImageList = Me.ils32
        Me.lvMain.Location = New System.Drawing.Point(0, 68)
        Me.lvMain.MultiSelect = False
        Me.lvMain.Name = "lvMain"
        Me.lvMain.Size = New System.Drawing.Size(832, 351)
        Me.lvMain.SmallImageList = Me.ils16
        Me.lvMain.TabIndex = 3
        Me.lvMain.UseCompatibleStateImageBehavior = False
        Me.lvMain.View = System.Windows.Forms.View.Details
        '
        'colTitel
        '
        Me.colTitel.Text = "Titel"
        Me.colTitel.Width = 191
        '
        'colBrugernavn
        '
        Me.colBrugernavn.Text = "Brugernavn"
        Me.colBrugernavn.Width = 156
        '
        'colAdgangskode
        '
        Me.colAdgangskode.Text = "Adgangskode"
        Me.colAdgangskode.Width = 156
        '
        'colHjemmeside
        '
        Me.colHjemmeside.Text = "Hjemmeside"
        Me.colHjemmeside.Width = 156
        '
        'colNoter
        '
        Me.colNoter.Text = "Noter"
        Me.colNoter.Width = 156
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(832, 441)
        Me.Controls.Add(Me.cmdDummy)
        Me.Controls.Add(Me.lvMain)
        Me.Controls.Add(Me.ssMain)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.mnuMain)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "Kryptering"
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.ssMain.ResumeLayout(False)
        Me.ssMain.PerformLayout()
        Me.cmMain.ResumeLayout(False)
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents ssMain As System.Windows.Forms.StatusStrip
    Friend WithEvents ils16 As System.Windows.Forms.ImageList
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmSlet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmKopier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmKopierTitel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmKopierBrugernavn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmKopierAdgangskode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmKopierHjemmeside As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmKopierNoter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmRediger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sbText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdSepNytDokument As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdIndstillinger As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSepOm As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdOm As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents FilerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImporterData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAfslut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FunktionerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGenerer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HjælpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVærktøjslinje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdNytDokument As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuStatusbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKolonner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSøg As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SøgefeltToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSøgefeltMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSøgefeltToolbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSøg As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ils32 As System.Windows.Forms.ImageList
    Friend WithEvents mnuDetaljer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStoreIkoner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFliser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmHjemmeside As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNytDokument As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGitterlinjer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuIndstillinger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDokument As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKopier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKopierTitel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKopierBrugernavn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKopierAdgangskode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKopierHjemmeside As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKopierNoter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHjemmeside As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRediger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSlet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdRediger As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSlet As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdHjemmeside As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSepIndstillinger As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdKopier As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents cmdKopierTitel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdKopierBrugernavn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdKopierAdgangskode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdKopierHjemmeside As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdKopierNoter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmVisDetaljer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuVisDetaljer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdVisDetaljer As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuEksporterData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRydAlleData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdDummy As System.Windows.Forms.Button
    Friend WithEvents colTitel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBrugernavn As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAdgangskode As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHjemmeside As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNoter As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMain As ListViewEx
End Class
