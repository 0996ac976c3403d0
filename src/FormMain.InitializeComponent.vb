Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FIleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyAsPngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyBMPAsTIFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForeColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.tspStatusLabelStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspStatusLabelCapsLock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspStatusLabelNumLock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.tpgFeatureControlFrame = New System.Windows.Forms.TabPage()
        Me.tpgDirectType = New System.Windows.Forms.TabPage()
        Me.tpgComposite = New System.Windows.Forms.TabPage()
        Me.tpgPerUnit = New System.Windows.Forms.TabPage()
        Me.tpgSurfaceFinish = New System.Windows.Forms.TabPage()
        Me.tpgWelding = New System.Windows.Forms.TabPage()
        Me.lblFeatureControlFrame = New System.Windows.Forms.Label()
        Me.txtFeatureControlFrame = New System.Windows.Forms.TextBox()
        Me.rbtCopyBitmap = New System.Windows.Forms.RadioButton()
        Me.rbtCopyCharacters = New System.Windows.Forms.RadioButton()
        Me.chkBoxCharacters = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboFCFSymbol = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkAllAround = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkDiametric = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFCFTolerance = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboModifierTol = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkFreeState = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkTangentPlane = New System.Windows.Forms.CheckBox()
        Me.lblProjected = New System.Windows.Forms.Label()
        Me.chkProjected = New System.Windows.Forms.CheckBox()
        Me.txtProjectedLength = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkStatisticalTolerance = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboDatumPrimary = New System.Windows.Forms.ComboBox()
        Me.cboModifierPrimary = New System.Windows.Forms.ComboBox()
        Me.chkTranslatePrimary = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboDatumSecondary = New System.Windows.Forms.ComboBox()
        Me.cboModifierSecondary = New System.Windows.Forms.ComboBox()
        Me.chkTranslateSecondary = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboDatumTertiary = New System.Windows.Forms.ComboBox()
        Me.cboModifierTertiary = New System.Windows.Forms.ComboBox()
        Me.chkTranslateTertiary = New System.Windows.Forms.CheckBox()
        Me.btnCreateFCF = New System.Windows.Forms.Button()
        Me.picFeatureControlFrame = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.GridButton43 = New System.Windows.Forms.Button()
        Me.GridButton44 = New System.Windows.Forms.Button()
        Me.GridButton45 = New System.Windows.Forms.Button()
        Me.GridButton46 = New System.Windows.Forms.Button()
        Me.GridButton47 = New System.Windows.Forms.Button()
        Me.GridButton48 = New System.Windows.Forms.Button()
        Me.GridButton49 = New System.Windows.Forms.Button()
        Me.GridButton50 = New System.Windows.Forms.Button()
        Me.GridButton51 = New System.Windows.Forms.Button()
        Me.GridButton52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.GridButton83 = New System.Windows.Forms.Button()
        Me.GridButton84 = New System.Windows.Forms.Button()
        Me.GridButton85 = New System.Windows.Forms.Button()
        Me.GridButton86 = New System.Windows.Forms.Button()
        Me.GridButton87 = New System.Windows.Forms.Button()
        Me.GridButton88 = New System.Windows.Forms.Button()
        Me.GridButton89 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.Button93 = New System.Windows.Forms.Button()
        Me.Button94 = New System.Windows.Forms.Button()
        Me.Button95 = New System.Windows.Forms.Button()
        Me.Button96 = New System.Windows.Forms.Button()
        Me.Button97 = New System.Windows.Forms.Button()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.btnCharMap = New System.Windows.Forms.Button()
        Me.btnCopyFCF = New System.Windows.Forms.Button()
        Me.btnClearFCF = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboCompositeSymbol = New System.Windows.Forms.ComboBox()
        Me.rbtComposite = New System.Windows.Forms.RadioButton()
        Me.rbtStacked = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkComp0 = New System.Windows.Forms.CheckBox()
        Me.chkDynamic0 = New System.Windows.Forms.CheckBox()
        Me.txtComp0 = New System.Windows.Forms.TextBox()
        Me.cboComp0 = New System.Windows.Forms.ComboBox()
        Me.chkComp1 = New System.Windows.Forms.CheckBox()
        Me.chkDynamic1 = New System.Windows.Forms.CheckBox()
        Me.txtComp1 = New System.Windows.Forms.TextBox()
        Me.cboComp1 = New System.Windows.Forms.ComboBox()
        Me.chkComp2 = New System.Windows.Forms.CheckBox()
        Me.chkDynamic2 = New System.Windows.Forms.CheckBox()
        Me.txtComp2 = New System.Windows.Forms.TextBox()
        Me.cboComp2 = New System.Windows.Forms.ComboBox()
        Me.chkComp3 = New System.Windows.Forms.CheckBox()
        Me.txtComp3 = New System.Windows.Forms.TextBox()
        Me.cboComp3 = New System.Windows.Forms.ComboBox()
        Me.gbxCompDatums = New System.Windows.Forms.GroupBox()
        Me.cboCompDatumPrimary = New System.Windows.Forms.ComboBox()
        Me.cboCompDatumModifierPrimary = New System.Windows.Forms.ComboBox()
        Me.chkCompTransPrimary = New System.Windows.Forms.CheckBox()
        Me.cboCompDatumSecondary = New System.Windows.Forms.ComboBox()
        Me.cboCompDatumModifierSecondary = New System.Windows.Forms.ComboBox()
        Me.chkCompTransSecondary = New System.Windows.Forms.CheckBox()
        Me.cboCompDatumTertiary = New System.Windows.Forms.ComboBox()
        Me.cboCompDatumModifierTertiary = New System.Windows.Forms.ComboBox()
        Me.chkCompTransTertiary = New System.Windows.Forms.CheckBox()
        Me.btnCompCreateFCF = New System.Windows.Forms.Button()
        Me.picComp = New System.Windows.Forms.PictureBox()
        Me.cboPerUnitSymbol = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkStraightPrimaryDia = New System.Windows.Forms.CheckBox()
        Me.txtPerUnitPrimary = New System.Windows.Forms.TextBox()
        Me.chkPerUnitFreeStatePrimary = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkStraightPerUnitDia = New System.Windows.Forms.CheckBox()
        Me.txtPerUnitPer = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkPerUnitSquare = New System.Windows.Forms.CheckBox()
        Me.chkPerUnitDiameter = New System.Windows.Forms.CheckBox()
        Me.txtPerUnitUnit = New System.Windows.Forms.TextBox()
        Me.chkPerUnitFreeStatePerUnit = New System.Windows.Forms.CheckBox()
        Me.btnPerUnitCreateFCF = New System.Windows.Forms.Button()
        Me.picPerUnit = New System.Windows.Forms.PictureBox()
        Me.gbxSurfaceFinish = New System.Windows.Forms.GroupBox()
        Me.picSFImage = New System.Windows.Forms.PictureBox()
        Me.txtSFMax = New System.Windows.Forms.TextBox()
        Me.txtSFMin = New System.Windows.Forms.TextBox()
        Me.txtSFAllowance = New System.Windows.Forms.TextBox()
        Me.txtSFWaviness = New System.Windows.Forms.TextBox()
        Me.txtSFCutoff = New System.Windows.Forms.TextBox()
        Me.txtSFSpacing = New System.Windows.Forms.TextBox()
        Me.cboSF = New System.Windows.Forms.ComboBox()
        Me.btnASMESurfaceFinish = New System.Windows.Forms.Button()
        Me.picSurfaceFinish = New System.Windows.Forms.PictureBox()
        Me.gbxJIS = New System.Windows.Forms.GroupBox()
        Me.cboJIS = New System.Windows.Forms.ComboBox()
        Me.btnJISSurfaceFinish = New System.Windows.Forms.Button()
        Me.picJIS = New System.Windows.Forms.PictureBox()
        Me.txtWeldTL = New System.Windows.Forms.TextBox()
        Me.txtWeldBL = New System.Windows.Forms.TextBox()
        Me.txtWeldTM = New System.Windows.Forms.TextBox()
        Me.txtWeldBM = New System.Windows.Forms.TextBox()
        Me.txtWeldTR = New System.Windows.Forms.TextBox()
        Me.txtWeldBR = New System.Windows.Forms.TextBox()
        Me.picWeldImage = New System.Windows.Forms.PictureBox()
        Me.cboWeld = New System.Windows.Forms.ComboBox()
        Me.cboWeldModTop = New System.Windows.Forms.ComboBox()
        Me.cboWeldModBot = New System.Windows.Forms.ComboBox()
        Me.txtWeldProcess = New System.Windows.Forms.TextBox()
        Me.rbtRightUp = New System.Windows.Forms.RadioButton()
        Me.rbtRightDown = New System.Windows.Forms.RadioButton()
        Me.rbtLeftUp = New System.Windows.Forms.RadioButton()
        Me.rbtLeftDown = New System.Windows.Forms.RadioButton()
        Me.chkNoArrow = New System.Windows.Forms.CheckBox()
        Me.chkWeldAllAround = New System.Windows.Forms.CheckBox()
        Me.chkWeldFlag = New System.Windows.Forms.CheckBox()
        Me.btnCreateWeld = New System.Windows.Forms.Button()
        Me.picWeld = New System.Windows.Forms.PictureBox()
        CType(Me.picFeatureControlFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picComp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPerUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSFImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSurfaceFinish, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWeldImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWeld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FIleToolStripMenuItem, Me.ColorsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FIleToolStripMenuItem
        '
        Me.FIleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyAsPngToolStripMenuItem, Me.CopyBMPAsTIFFToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FIleToolStripMenuItem.Name = "FIleToolStripMenuItem"
        Me.FIleToolStripMenuItem.Text = "&File"
        '
        'CopyAsPngToolStripMenuItem
        '
        Me.CopyAsPngToolStripMenuItem.CheckOnClick = True
        Me.CopyAsPngToolStripMenuItem.Name = "CopyAsPngToolStripMenuItem"
        Me.CopyAsPngToolStripMenuItem.Text = "Copy as &PNG"
        '
        'CopyBMPAsTIFFToolStripMenuItem
        '
        Me.CopyBMPAsTIFFToolStripMenuItem.CheckOnClick = True
        Me.CopyBMPAsTIFFToolStripMenuItem.Name = "CopyBMPAsTIFFToolStripMenuItem"
        Me.CopyBMPAsTIFFToolStripMenuItem.Text = "Copy as &TIFF"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ColorsToolStripMenuItem
        '
        Me.ColorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ForeColorToolStripMenuItem})
        Me.ColorsToolStripMenuItem.Name = "ColorsToolStripMenuItem"
        Me.ColorsToolStripMenuItem.Text = "&Colors"
        '
        'ForeColorToolStripMenuItem
        '
        Me.ForeColorToolStripMenuItem.Name = "ForeColorToolStripMenuItem"
        Me.ForeColorToolStripMenuItem.Text = "&Fore Color..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.FontTableToolStripMenuItem, Me.FontInfoToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'FontTableToolStripMenuItem
        '
        Me.FontTableToolStripMenuItem.Name = "FontTableToolStripMenuItem"
        Me.FontTableToolStripMenuItem.Text = "Font &Table"
        '
        'FontInfoToolStripMenuItem
        '
        Me.FontInfoToolStripMenuItem.Name = "FontInfoToolStripMenuItem"
        Me.FontInfoToolStripMenuItem.Text = "Font &Info"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspStatusLabelStatus, Me.tspStatusLabelCapsLock, Me.tspStatusLabelNumLock})
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Text = "StatusStrip"
        '
        'tspStatusLabelStatus
        '
        Me.tspStatusLabelStatus.Spring = True
        Me.tspStatusLabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tspStatusLabelStatus.Name = "tspStatusLabelStatus"
        '
        'tspStatusLabelCapsLock
        '
        Me.tspStatusLabelCapsLock.Name = "tspStatusLabelCapsLock"
        Me.tspStatusLabelCapsLock.Text = "CAPS"
        '
        'tspStatusLabelNumLock
        '
        Me.tspStatusLabelNumLock.Name = "tspStatusLabelNumLock"
        Me.tspStatusLabelNumLock.Text = "NUM"
        '
        'ColorDialog
        '
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.tpgFeatureControlFrame)
        Me.TabControlMain.Controls.Add(Me.tpgDirectType)
        Me.TabControlMain.Controls.Add(Me.tpgComposite)
        Me.TabControlMain.Controls.Add(Me.tpgPerUnit)
        Me.TabControlMain.Controls.Add(Me.tpgSurfaceFinish)
        Me.TabControlMain.Controls.Add(Me.tpgWelding)
        Me.TabControlMain.Location = New System.Drawing.Point(4, 27)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.Size = New System.Drawing.Size(1112, 590)
        '
        'tpgFeatureControlFrame
        '
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label1)
        Me.tpgFeatureControlFrame.Controls.Add(Me.cboFCFSymbol)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label2)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkAllAround)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label3)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkDiametric)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label4)
        Me.tpgFeatureControlFrame.Controls.Add(Me.txtFCFTolerance)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label12)
        Me.tpgFeatureControlFrame.Controls.Add(Me.cboModifierTol)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label5)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkFreeState)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label7)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkTangentPlane)
        Me.tpgFeatureControlFrame.Controls.Add(Me.lblProjected)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkProjected)
        Me.tpgFeatureControlFrame.Controls.Add(Me.txtProjectedLength)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label8)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkStatisticalTolerance)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label9)
        Me.tpgFeatureControlFrame.Controls.Add(Me.cboDatumPrimary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.cboModifierPrimary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkTranslatePrimary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label10)
        Me.tpgFeatureControlFrame.Controls.Add(Me.cboDatumSecondary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.cboModifierSecondary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkTranslateSecondary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.Label11)
        Me.tpgFeatureControlFrame.Controls.Add(Me.cboDatumTertiary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.cboModifierTertiary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.chkTranslateTertiary)
        Me.tpgFeatureControlFrame.Controls.Add(Me.btnCreateFCF)
        Me.tpgFeatureControlFrame.Controls.Add(Me.picFeatureControlFrame)
        Me.tpgFeatureControlFrame.Name = "tpgFeatureControlFrame"
        Me.tpgFeatureControlFrame.Text = "Feature Control Frame"
        '
        'tpgDirectType
        '
        Me.tpgDirectType.Controls.Add(Me.Button1)
        Me.tpgDirectType.Controls.Add(Me.Button2)
        Me.tpgDirectType.Controls.Add(Me.Button3)
        Me.tpgDirectType.Controls.Add(Me.Button4)
        Me.tpgDirectType.Controls.Add(Me.Button5)
        Me.tpgDirectType.Controls.Add(Me.Button6)
        Me.tpgDirectType.Controls.Add(Me.Button7)
        Me.tpgDirectType.Controls.Add(Me.Button8)
        Me.tpgDirectType.Controls.Add(Me.Button9)
        Me.tpgDirectType.Controls.Add(Me.Button10)
        Me.tpgDirectType.Controls.Add(Me.Button11)
        Me.tpgDirectType.Controls.Add(Me.Button12)
        Me.tpgDirectType.Controls.Add(Me.Button13)
        Me.tpgDirectType.Controls.Add(Me.Button14)
        Me.tpgDirectType.Controls.Add(Me.Button15)
        Me.tpgDirectType.Controls.Add(Me.Button16)
        Me.tpgDirectType.Controls.Add(Me.Button17)
        Me.tpgDirectType.Controls.Add(Me.Button18)
        Me.tpgDirectType.Controls.Add(Me.Button19)
        Me.tpgDirectType.Controls.Add(Me.Button20)
        Me.tpgDirectType.Controls.Add(Me.Button21)
        Me.tpgDirectType.Controls.Add(Me.Button22)
        Me.tpgDirectType.Controls.Add(Me.Button23)
        Me.tpgDirectType.Controls.Add(Me.Button24)
        Me.tpgDirectType.Controls.Add(Me.Button25)
        Me.tpgDirectType.Controls.Add(Me.Button26)
        Me.tpgDirectType.Controls.Add(Me.Button27)
        Me.tpgDirectType.Controls.Add(Me.Button28)
        Me.tpgDirectType.Controls.Add(Me.Button29)
        Me.tpgDirectType.Controls.Add(Me.Button30)
        Me.tpgDirectType.Controls.Add(Me.Button31)
        Me.tpgDirectType.Controls.Add(Me.Button32)
        Me.tpgDirectType.Controls.Add(Me.Button33)
        Me.tpgDirectType.Controls.Add(Me.Button34)
        Me.tpgDirectType.Controls.Add(Me.Button35)
        Me.tpgDirectType.Controls.Add(Me.Button36)
        Me.tpgDirectType.Controls.Add(Me.Button37)
        Me.tpgDirectType.Controls.Add(Me.Button38)
        Me.tpgDirectType.Controls.Add(Me.Button39)
        Me.tpgDirectType.Controls.Add(Me.Button40)
        Me.tpgDirectType.Controls.Add(Me.Button41)
        Me.tpgDirectType.Controls.Add(Me.Button42)
        Me.tpgDirectType.Controls.Add(Me.GridButton43)
        Me.tpgDirectType.Controls.Add(Me.GridButton44)
        Me.tpgDirectType.Controls.Add(Me.GridButton45)
        Me.tpgDirectType.Controls.Add(Me.GridButton46)
        Me.tpgDirectType.Controls.Add(Me.GridButton47)
        Me.tpgDirectType.Controls.Add(Me.GridButton48)
        Me.tpgDirectType.Controls.Add(Me.GridButton49)
        Me.tpgDirectType.Controls.Add(Me.GridButton50)
        Me.tpgDirectType.Controls.Add(Me.GridButton51)
        Me.tpgDirectType.Controls.Add(Me.GridButton52)
        Me.tpgDirectType.Controls.Add(Me.Button53)
        Me.tpgDirectType.Controls.Add(Me.Button54)
        Me.tpgDirectType.Controls.Add(Me.Button55)
        Me.tpgDirectType.Controls.Add(Me.Button56)
        Me.tpgDirectType.Controls.Add(Me.Button57)
        Me.tpgDirectType.Controls.Add(Me.Button58)
        Me.tpgDirectType.Controls.Add(Me.Button59)
        Me.tpgDirectType.Controls.Add(Me.Button60)
        Me.tpgDirectType.Controls.Add(Me.Button61)
        Me.tpgDirectType.Controls.Add(Me.Button62)
        Me.tpgDirectType.Controls.Add(Me.Button63)
        Me.tpgDirectType.Controls.Add(Me.Button64)
        Me.tpgDirectType.Controls.Add(Me.Button65)
        Me.tpgDirectType.Controls.Add(Me.Button66)
        Me.tpgDirectType.Controls.Add(Me.Button67)
        Me.tpgDirectType.Controls.Add(Me.Button68)
        Me.tpgDirectType.Controls.Add(Me.Button69)
        Me.tpgDirectType.Controls.Add(Me.Button70)
        Me.tpgDirectType.Controls.Add(Me.Button71)
        Me.tpgDirectType.Controls.Add(Me.Button72)
        Me.tpgDirectType.Controls.Add(Me.Button73)
        Me.tpgDirectType.Controls.Add(Me.Button74)
        Me.tpgDirectType.Controls.Add(Me.Button75)
        Me.tpgDirectType.Controls.Add(Me.Button76)
        Me.tpgDirectType.Controls.Add(Me.Button77)
        Me.tpgDirectType.Controls.Add(Me.Button78)
        Me.tpgDirectType.Controls.Add(Me.Button79)
        Me.tpgDirectType.Controls.Add(Me.Button80)
        Me.tpgDirectType.Controls.Add(Me.Button81)
        Me.tpgDirectType.Controls.Add(Me.Button82)
        Me.tpgDirectType.Controls.Add(Me.GridButton83)
        Me.tpgDirectType.Controls.Add(Me.GridButton84)
        Me.tpgDirectType.Controls.Add(Me.GridButton85)
        Me.tpgDirectType.Controls.Add(Me.GridButton86)
        Me.tpgDirectType.Controls.Add(Me.GridButton87)
        Me.tpgDirectType.Controls.Add(Me.GridButton88)
        Me.tpgDirectType.Controls.Add(Me.GridButton89)
        Me.tpgDirectType.Controls.Add(Me.Button90)
        Me.tpgDirectType.Controls.Add(Me.Button91)
        Me.tpgDirectType.Controls.Add(Me.Button92)
        Me.tpgDirectType.Controls.Add(Me.Button93)
        Me.tpgDirectType.Controls.Add(Me.Button94)
        Me.tpgDirectType.Controls.Add(Me.Button95)
        Me.tpgDirectType.Controls.Add(Me.Button96)
        Me.tpgDirectType.Controls.Add(Me.Button97)
        Me.tpgDirectType.Controls.Add(Me.Button98)
        Me.tpgDirectType.Controls.Add(Me.Button99)
        Me.tpgDirectType.Controls.Add(Me.Button100)
        Me.tpgDirectType.Controls.Add(Me.Button101)
        Me.tpgDirectType.Controls.Add(Me.Button102)
        Me.tpgDirectType.Controls.Add(Me.Button103)
        Me.tpgDirectType.Controls.Add(Me.Button104)
        Me.tpgDirectType.Controls.Add(Me.Button105)
        Me.tpgDirectType.Controls.Add(Me.Button106)
        Me.tpgDirectType.Controls.Add(Me.Button107)
        Me.tpgDirectType.Controls.Add(Me.Button108)
        Me.tpgDirectType.Controls.Add(Me.Button109)
        Me.tpgDirectType.Controls.Add(Me.btnCharMap)
        Me.tpgDirectType.Controls.Add(Me.btnCopyFCF)
        Me.tpgDirectType.Controls.Add(Me.btnClearFCF)
        Me.tpgDirectType.Name = "tpgDirectType"
        Me.tpgDirectType.Text = "Direct Type"
        '
        'tpgComposite
        '
        Me.tpgComposite.Controls.Add(Me.Label6)
        Me.tpgComposite.Controls.Add(Me.cboCompositeSymbol)
        Me.tpgComposite.Controls.Add(Me.rbtComposite)
        Me.tpgComposite.Controls.Add(Me.rbtStacked)
        Me.tpgComposite.Controls.Add(Me.Label13)
        Me.tpgComposite.Controls.Add(Me.Label14)
        Me.tpgComposite.Controls.Add(Me.chkComp0)
        Me.tpgComposite.Controls.Add(Me.chkDynamic0)
        Me.tpgComposite.Controls.Add(Me.txtComp0)
        Me.tpgComposite.Controls.Add(Me.cboComp0)
        Me.tpgComposite.Controls.Add(Me.chkComp1)
        Me.tpgComposite.Controls.Add(Me.chkDynamic1)
        Me.tpgComposite.Controls.Add(Me.txtComp1)
        Me.tpgComposite.Controls.Add(Me.cboComp1)
        Me.tpgComposite.Controls.Add(Me.chkComp2)
        Me.tpgComposite.Controls.Add(Me.chkDynamic2)
        Me.tpgComposite.Controls.Add(Me.txtComp2)
        Me.tpgComposite.Controls.Add(Me.cboComp2)
        Me.tpgComposite.Controls.Add(Me.chkComp3)
        Me.tpgComposite.Controls.Add(Me.txtComp3)
        Me.tpgComposite.Controls.Add(Me.cboComp3)
        Me.tpgComposite.Controls.Add(Me.gbxCompDatums)
        Me.tpgComposite.Controls.Add(Me.btnCompCreateFCF)
        Me.tpgComposite.Controls.Add(Me.picComp)
        Me.tpgComposite.Name = "tpgComposite"
        Me.tpgComposite.Text = "Composite"
        '
        'tpgPerUnit
        '
        Me.tpgPerUnit.Controls.Add(Me.cboPerUnitSymbol)
        Me.tpgPerUnit.Controls.Add(Me.GroupBox1)
        Me.tpgPerUnit.Controls.Add(Me.GroupBox2)
        Me.tpgPerUnit.Controls.Add(Me.btnPerUnitCreateFCF)
        Me.tpgPerUnit.Controls.Add(Me.picPerUnit)
        Me.tpgPerUnit.AutoScroll = True
        Me.tpgPerUnit.Name = "tpgPerUnit"
        Me.tpgPerUnit.Text = "Per Unit"
        '
        'tpgSurfaceFinish
        '
        Me.tpgSurfaceFinish.Controls.Add(Me.gbxSurfaceFinish)
        Me.tpgSurfaceFinish.Controls.Add(Me.gbxJIS)
        Me.tpgSurfaceFinish.Name = "tpgSurfaceFinish"
        Me.tpgSurfaceFinish.Text = "Surface Finish"
        '
        'tpgWelding
        '
        Me.tpgWelding.Controls.Add(Me.txtWeldTL)
        Me.tpgWelding.Controls.Add(Me.txtWeldBL)
        Me.tpgWelding.Controls.Add(Me.txtWeldTM)
        Me.tpgWelding.Controls.Add(Me.txtWeldBM)
        Me.tpgWelding.Controls.Add(Me.txtWeldTR)
        Me.tpgWelding.Controls.Add(Me.txtWeldBR)
        Me.tpgWelding.Controls.Add(Me.picWeldImage)
        Me.tpgWelding.Controls.Add(Me.cboWeld)
        Me.tpgWelding.Controls.Add(Me.cboWeldModTop)
        Me.tpgWelding.Controls.Add(Me.cboWeldModBot)
        Me.tpgWelding.Controls.Add(Me.txtWeldProcess)
        Me.tpgWelding.Controls.Add(Me.rbtRightUp)
        Me.tpgWelding.Controls.Add(Me.rbtRightDown)
        Me.tpgWelding.Controls.Add(Me.rbtLeftUp)
        Me.tpgWelding.Controls.Add(Me.rbtLeftDown)
        Me.tpgWelding.Controls.Add(Me.chkNoArrow)
        Me.tpgWelding.Controls.Add(Me.chkWeldAllAround)
        Me.tpgWelding.Controls.Add(Me.chkWeldFlag)
        Me.tpgWelding.Controls.Add(Me.btnCreateWeld)
        Me.tpgWelding.Controls.Add(Me.picWeld)
        Me.tpgWelding.Name = "tpgWelding"
        Me.tpgWelding.Text = "Welding"
        '
        'lblFeatureControlFrame
        '
        Me.lblFeatureControlFrame.Location = New System.Drawing.Point(8, 622)
        Me.lblFeatureControlFrame.Name = "lblFeatureControlFrame"
        Me.lblFeatureControlFrame.Size = New System.Drawing.Size(300, 18)
        Me.lblFeatureControlFrame.Text = "Feature Control Frame"
        '
        'txtFeatureControlFrame
        '
        Me.txtFeatureControlFrame.Font = New System.Drawing.Font("Y14.5-2018", 20.25!)
        Me.txtFeatureControlFrame.Location = New System.Drawing.Point(8, 642)
        Me.txtFeatureControlFrame.Name = "txtFeatureControlFrame"
        Me.txtFeatureControlFrame.Size = New System.Drawing.Size(900, 44)
        '
        'rbtCopyBitmap
        '
        Me.rbtCopyBitmap.Location = New System.Drawing.Point(924, 622)
        Me.rbtCopyBitmap.Name = "rbtCopyBitmap"
        Me.rbtCopyBitmap.Size = New System.Drawing.Size(180, 22)
        Me.rbtCopyBitmap.Text = "Copy as Bitmap"
        '
        'rbtCopyCharacters
        '
        Me.rbtCopyCharacters.Checked = True
        Me.rbtCopyCharacters.Location = New System.Drawing.Point(924, 646)
        Me.rbtCopyCharacters.Name = "rbtCopyCharacters"
        Me.rbtCopyCharacters.Size = New System.Drawing.Size(180, 22)
        Me.rbtCopyCharacters.Text = "Copy as Characters"
        '
        'chkBoxCharacters
        '
        Me.chkBoxCharacters.Location = New System.Drawing.Point(924, 670)
        Me.chkBoxCharacters.Name = "chkBoxCharacters"
        Me.chkBoxCharacters.Size = New System.Drawing.Size(180, 22)
        Me.chkBoxCharacters.Text = "Box Characters"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 18)
        Me.Label1.Text = "Symbol"
        '
        'cboFCFSymbol
        '
        Me.cboFCFSymbol.Location = New System.Drawing.Point(12, 32)
        Me.cboFCFSymbol.Name = "cboFCFSymbol"
        Me.cboFCFSymbol.Size = New System.Drawing.Size(300, 26)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(330, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 18)
        Me.Label2.Text = "All Around"
        '
        'chkAllAround
        '
        Me.chkAllAround.Location = New System.Drawing.Point(330, 32)
        Me.chkAllAround.Name = "chkAllAround"
        Me.chkAllAround.Size = New System.Drawing.Size(56, 28)
        Me.chkAllAround.Text = "Ð"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(430, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 18)
        Me.Label3.Text = "Diameter"
        '
        'chkDiametric
        '
        Me.chkDiametric.Location = New System.Drawing.Point(430, 32)
        Me.chkDiametric.Name = "chkDiametric"
        Me.chkDiametric.Size = New System.Drawing.Size(56, 28)
        Me.chkDiametric.Text = "Ø"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(530, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 18)
        Me.Label4.Text = "Tolerance"
        '
        'txtFCFTolerance
        '
        Me.txtFCFTolerance.Location = New System.Drawing.Point(530, 32)
        Me.txtFCFTolerance.Name = "txtFCFTolerance"
        Me.txtFCFTolerance.Size = New System.Drawing.Size(100, 26)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(650, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 18)
        Me.Label12.Text = "Modifier"
        '
        'cboModifierTol
        '
        Me.cboModifierTol.Tag = "ModifierCombo"
        Me.cboModifierTol.Location = New System.Drawing.Point(650, 32)
        Me.cboModifierTol.Name = "cboModifierTol"
        Me.cboModifierTol.Size = New System.Drawing.Size(110, 26)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(780, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 18)
        Me.Label5.Text = "Free State"
        '
        'chkFreeState
        '
        Me.chkFreeState.Location = New System.Drawing.Point(780, 32)
        Me.chkFreeState.Name = "chkFreeState"
        Me.chkFreeState.Size = New System.Drawing.Size(56, 28)
        Me.chkFreeState.Text = "Å"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(890, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 18)
        Me.Label7.Text = "Tangent Plane"
        '
        'chkTangentPlane
        '
        Me.chkTangentPlane.Location = New System.Drawing.Point(890, 32)
        Me.chkTangentPlane.Name = "chkTangentPlane"
        Me.chkTangentPlane.Size = New System.Drawing.Size(56, 28)
        Me.chkTangentPlane.Text = "Ï"
        '
        'lblProjected
        '
        Me.lblProjected.Location = New System.Drawing.Point(12, 80)
        Me.lblProjected.Name = "lblProjected"
        Me.lblProjected.Size = New System.Drawing.Size(300, 18)
        Me.lblProjected.Text = "Projected Tolerance Zone"
        '
        'chkProjected
        '
        Me.chkProjected.Location = New System.Drawing.Point(12, 100)
        Me.chkProjected.Name = "chkProjected"
        Me.chkProjected.Size = New System.Drawing.Size(56, 28)
        Me.chkProjected.Text = "Î"
        '
        'txtProjectedLength
        '
        Me.txtProjectedLength.Location = New System.Drawing.Point(80, 100)
        Me.txtProjectedLength.Name = "txtProjectedLength"
        Me.txtProjectedLength.Size = New System.Drawing.Size(100, 26)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(330, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 18)
        Me.Label8.Text = "Statistical"
        '
        'chkStatisticalTolerance
        '
        Me.chkStatisticalTolerance.Location = New System.Drawing.Point(330, 100)
        Me.chkStatisticalTolerance.Name = "chkStatisticalTolerance"
        Me.chkStatisticalTolerance.Size = New System.Drawing.Size(56, 28)
        Me.chkStatisticalTolerance.Text = "Í"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 18)
        Me.Label9.Text = "Primary Datum"
        '
        'cboDatumPrimary
        '
        Me.cboDatumPrimary.AccessibleName = "FCF_Datum"
        Me.cboDatumPrimary.Tag = "DatumCombo"
        Me.cboDatumPrimary.Location = New System.Drawing.Point(12, 170)
        Me.cboDatumPrimary.Name = "cboDatumPrimary"
        Me.cboDatumPrimary.Size = New System.Drawing.Size(70, 26)
        '
        'cboModifierPrimary
        '
        Me.cboModifierPrimary.AccessibleName = "FCF_Datum"
        Me.cboModifierPrimary.Tag = "ModifierCombo"
        Me.cboModifierPrimary.Location = New System.Drawing.Point(90, 170)
        Me.cboModifierPrimary.Name = "cboModifierPrimary"
        Me.cboModifierPrimary.Size = New System.Drawing.Size(110, 26)
        '
        'chkTranslatePrimary
        '
        Me.chkTranslatePrimary.AccessibleName = "FCF_Datum"
        Me.chkTranslatePrimary.Location = New System.Drawing.Point(208, 170)
        Me.chkTranslatePrimary.Name = "chkTranslatePrimary"
        Me.chkTranslatePrimary.Size = New System.Drawing.Size(56, 28)
        Me.chkTranslatePrimary.Text = "Ã"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(302, 150)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 18)
        Me.Label10.Text = "Secondary Datum"
        '
        'cboDatumSecondary
        '
        Me.cboDatumSecondary.AccessibleName = "FCF_Datum"
        Me.cboDatumSecondary.Tag = "DatumCombo"
        Me.cboDatumSecondary.Location = New System.Drawing.Point(302, 170)
        Me.cboDatumSecondary.Name = "cboDatumSecondary"
        Me.cboDatumSecondary.Size = New System.Drawing.Size(70, 26)
        '
        'cboModifierSecondary
        '
        Me.cboModifierSecondary.AccessibleName = "FCF_Datum"
        Me.cboModifierSecondary.Tag = "ModifierCombo"
        Me.cboModifierSecondary.Location = New System.Drawing.Point(380, 170)
        Me.cboModifierSecondary.Name = "cboModifierSecondary"
        Me.cboModifierSecondary.Size = New System.Drawing.Size(110, 26)
        '
        'chkTranslateSecondary
        '
        Me.chkTranslateSecondary.AccessibleName = "FCF_Datum"
        Me.chkTranslateSecondary.Location = New System.Drawing.Point(498, 170)
        Me.chkTranslateSecondary.Name = "chkTranslateSecondary"
        Me.chkTranslateSecondary.Size = New System.Drawing.Size(56, 28)
        Me.chkTranslateSecondary.Text = "Ã"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(592, 150)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 18)
        Me.Label11.Text = "Tertiary Datum"
        '
        'cboDatumTertiary
        '
        Me.cboDatumTertiary.AccessibleName = "FCF_Datum"
        Me.cboDatumTertiary.Tag = "DatumCombo"
        Me.cboDatumTertiary.Location = New System.Drawing.Point(592, 170)
        Me.cboDatumTertiary.Name = "cboDatumTertiary"
        Me.cboDatumTertiary.Size = New System.Drawing.Size(70, 26)
        '
        'cboModifierTertiary
        '
        Me.cboModifierTertiary.AccessibleName = "FCF_Datum"
        Me.cboModifierTertiary.Tag = "ModifierCombo"
        Me.cboModifierTertiary.Location = New System.Drawing.Point(670, 170)
        Me.cboModifierTertiary.Name = "cboModifierTertiary"
        Me.cboModifierTertiary.Size = New System.Drawing.Size(110, 26)
        '
        'chkTranslateTertiary
        '
        Me.chkTranslateTertiary.AccessibleName = "FCF_Datum"
        Me.chkTranslateTertiary.Location = New System.Drawing.Point(788, 170)
        Me.chkTranslateTertiary.Name = "chkTranslateTertiary"
        Me.chkTranslateTertiary.Size = New System.Drawing.Size(56, 28)
        Me.chkTranslateTertiary.Text = "Ã"
        '
        'btnCreateFCF
        '
        Me.btnCreateFCF.Location = New System.Drawing.Point(12, 230)
        Me.btnCreateFCF.Name = "btnCreateFCF"
        Me.btnCreateFCF.Size = New System.Drawing.Size(140, 32)
        Me.btnCreateFCF.Text = "Create FCF"
        '
        'picFeatureControlFrame
        '
        Me.picFeatureControlFrame.Location = New System.Drawing.Point(12, 280)
        Me.picFeatureControlFrame.Name = "picFeatureControlFrame"
        Me.picFeatureControlFrame.Size = New System.Drawing.Size(1080, 60)
        '
        'Button1
        '
        Me.Button1.AccessibleName = "Geometric"
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "B1"
        Me.Button1.Size = New System.Drawing.Size(46, 40)
        Me.Button1.Text = "²"
        '
        'Button2
        '
        Me.Button2.AccessibleName = "Geometric"
        Me.Button2.Location = New System.Drawing.Point(60, 12)
        Me.Button2.Name = "B2"
        Me.Button2.Size = New System.Drawing.Size(46, 40)
        Me.Button2.Text = "´"
        '
        'Button3
        '
        Me.Button3.AccessibleName = "Geometric"
        Me.Button3.Location = New System.Drawing.Point(108, 12)
        Me.Button3.Name = "B3"
        Me.Button3.Size = New System.Drawing.Size(46, 40)
        Me.Button3.Text = "µ"
        '
        'Button4
        '
        Me.Button4.AccessibleName = "Geometric"
        Me.Button4.Location = New System.Drawing.Point(156, 12)
        Me.Button4.Name = "B4"
        Me.Button4.Size = New System.Drawing.Size(46, 40)
        Me.Button4.Text = "³"
        '
        'Button5
        '
        Me.Button5.AccessibleName = "Geometric"
        Me.Button5.Location = New System.Drawing.Point(204, 12)
        Me.Button5.Name = "B5"
        Me.Button5.Size = New System.Drawing.Size(46, 40)
        Me.Button5.Text = "¸"
        '
        'Button6
        '
        Me.Button6.AccessibleName = "Geometric"
        Me.Button6.Location = New System.Drawing.Point(252, 12)
        Me.Button6.Name = "B6"
        Me.Button6.Size = New System.Drawing.Size(46, 40)
        Me.Button6.Text = "·"
        '
        'Button7
        '
        Me.Button7.AccessibleName = "Geometric"
        Me.Button7.Location = New System.Drawing.Point(300, 12)
        Me.Button7.Name = "B7"
        Me.Button7.Size = New System.Drawing.Size(46, 40)
        Me.Button7.Text = "¼"
        '
        'Button8
        '
        Me.Button8.AccessibleName = "Geometric"
        Me.Button8.Location = New System.Drawing.Point(348, 12)
        Me.Button8.Name = "B8"
        Me.Button8.Size = New System.Drawing.Size(46, 40)
        Me.Button8.Text = "º"
        '
        'Button9
        '
        Me.Button9.AccessibleName = "Geometric"
        Me.Button9.Location = New System.Drawing.Point(396, 12)
        Me.Button9.Name = "B9"
        Me.Button9.Size = New System.Drawing.Size(46, 40)
        Me.Button9.Text = "¿"
        '
        'Button10
        '
        Me.Button10.AccessibleName = "Geometric"
        Me.Button10.Location = New System.Drawing.Point(444, 12)
        Me.Button10.Name = "B10"
        Me.Button10.Size = New System.Drawing.Size(46, 40)
        Me.Button10.Text = "¹"
        '
        'Button11
        '
        Me.Button11.AccessibleName = "Geometric"
        Me.Button11.Location = New System.Drawing.Point(492, 12)
        Me.Button11.Name = "B11"
        Me.Button11.Size = New System.Drawing.Size(46, 40)
        Me.Button11.Text = "½"
        '
        'Button12
        '
        Me.Button12.AccessibleName = "Geometric"
        Me.Button12.Location = New System.Drawing.Point(540, 12)
        Me.Button12.Name = "B12"
        Me.Button12.Size = New System.Drawing.Size(46, 40)
        Me.Button12.Text = "¶"
        '
        'Button13
        '
        Me.Button13.AccessibleName = "Geometric"
        Me.Button13.Location = New System.Drawing.Point(588, 12)
        Me.Button13.Name = "B13"
        Me.Button13.Size = New System.Drawing.Size(46, 40)
        Me.Button13.Text = "»"
        '
        'Button14
        '
        Me.Button14.AccessibleName = "Geometric"
        Me.Button14.Location = New System.Drawing.Point(636, 12)
        Me.Button14.Name = "B14"
        Me.Button14.Size = New System.Drawing.Size(46, 40)
        Me.Button14.Text = "¾"
        '
        'Button15
        '
        Me.Button15.AccessibleName = "Skip"
        Me.Button15.Location = New System.Drawing.Point(684, 12)
        Me.Button15.Name = "B15"
        Me.Button15.Size = New System.Drawing.Size(46, 40)
        Me.Button15.Text = "Þ"
        '
        'Button16
        '
        Me.Button16.AccessibleName = "Skip"
        Me.Button16.Location = New System.Drawing.Point(732, 12)
        Me.Button16.Name = "B16"
        Me.Button16.Size = New System.Drawing.Size(46, 40)
        Me.Button16.Text = "è"
        '
        'Button17
        '
        Me.Button17.AccessibleName = "Skip"
        Me.Button17.Location = New System.Drawing.Point(780, 12)
        Me.Button17.Name = "B17"
        Me.Button17.Size = New System.Drawing.Size(46, 40)
        Me.Button17.Text = "{"
        '
        'Button18
        '
        Me.Button18.AccessibleName = "Skip"
        Me.Button18.Location = New System.Drawing.Point(828, 12)
        Me.Button18.Name = "B18"
        Me.Button18.Size = New System.Drawing.Size(46, 40)
        Me.Button18.Text = "|"
        '
        'Button19
        '
        Me.Button19.AccessibleName = "Skip"
        Me.Button19.Location = New System.Drawing.Point(876, 12)
        Me.Button19.Name = "B19"
        Me.Button19.Size = New System.Drawing.Size(46, 40)
        Me.Button19.Text = "¤"
        '
        'Button20
        '
        Me.Button20.AccessibleName = "Skip"
        Me.Button20.Location = New System.Drawing.Point(924, 12)
        Me.Button20.Name = "B20"
        Me.Button20.Size = New System.Drawing.Size(46, 40)
        Me.Button20.Text = "_"
        '
        'Button21
        '
        Me.Button21.AccessibleName = "Skip"
        Me.Button21.Location = New System.Drawing.Point(972, 12)
        Me.Button21.Name = "B21"
        Me.Button21.Size = New System.Drawing.Size(46, 40)
        Me.Button21.Text = "`"
        '
        'Button22
        '
        Me.Button22.AccessibleName = "Skip"
        Me.Button22.Location = New System.Drawing.Point(1020, 12)
        Me.Button22.Name = "B22"
        Me.Button22.Size = New System.Drawing.Size(46, 40)
        Me.Button22.Text = "}"
        '
        'Button23
        '
        Me.Button23.AccessibleName = "Skip"
        Me.Button23.Location = New System.Drawing.Point(12, 56)
        Me.Button23.Name = "B23"
        Me.Button23.Size = New System.Drawing.Size(46, 40)
        Me.Button23.Text = "~"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(60, 56)
        Me.Button24.Name = "B24"
        Me.Button24.Size = New System.Drawing.Size(46, 40)
        Me.Button24.Text = "&&"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(108, 56)
        Me.Button25.Name = "B25"
        Me.Button25.Size = New System.Drawing.Size(46, 40)
        Me.Button25.Text = "0"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(156, 56)
        Me.Button26.Name = "B26"
        Me.Button26.Size = New System.Drawing.Size(46, 40)
        Me.Button26.Text = "1"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(204, 56)
        Me.Button27.Name = "B27"
        Me.Button27.Size = New System.Drawing.Size(46, 40)
        Me.Button27.Text = "2"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(252, 56)
        Me.Button28.Name = "B28"
        Me.Button28.Size = New System.Drawing.Size(46, 40)
        Me.Button28.Text = "3"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(300, 56)
        Me.Button29.Name = "B29"
        Me.Button29.Size = New System.Drawing.Size(46, 40)
        Me.Button29.Text = "4"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(348, 56)
        Me.Button30.Name = "B30"
        Me.Button30.Size = New System.Drawing.Size(46, 40)
        Me.Button30.Text = "5"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(396, 56)
        Me.Button31.Name = "B31"
        Me.Button31.Size = New System.Drawing.Size(46, 40)
        Me.Button31.Text = "6"
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(444, 56)
        Me.Button32.Name = "B32"
        Me.Button32.Size = New System.Drawing.Size(46, 40)
        Me.Button32.Text = "7"
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(492, 56)
        Me.Button33.Name = "B33"
        Me.Button33.Size = New System.Drawing.Size(46, 40)
        Me.Button33.Text = "8"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(540, 56)
        Me.Button34.Name = "B34"
        Me.Button34.Size = New System.Drawing.Size(46, 40)
        Me.Button34.Text = "9"
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(588, 56)
        Me.Button35.Name = "B35"
        Me.Button35.Size = New System.Drawing.Size(46, 40)
        Me.Button35.Text = "A"
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(636, 56)
        Me.Button36.Name = "B36"
        Me.Button36.Size = New System.Drawing.Size(46, 40)
        Me.Button36.Text = "B"
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(684, 56)
        Me.Button37.Name = "B37"
        Me.Button37.Size = New System.Drawing.Size(46, 40)
        Me.Button37.Text = "C"
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(732, 56)
        Me.Button38.Name = "B38"
        Me.Button38.Size = New System.Drawing.Size(46, 40)
        Me.Button38.Text = "D"
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(780, 56)
        Me.Button39.Name = "B39"
        Me.Button39.Size = New System.Drawing.Size(46, 40)
        Me.Button39.Text = "E"
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(828, 56)
        Me.Button40.Name = "B40"
        Me.Button40.Size = New System.Drawing.Size(46, 40)
        Me.Button40.Text = "F"
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(876, 56)
        Me.Button41.Name = "B41"
        Me.Button41.Size = New System.Drawing.Size(46, 40)
        Me.Button41.Text = "G"
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(924, 56)
        Me.Button42.Name = "B42"
        Me.Button42.Size = New System.Drawing.Size(46, 40)
        Me.Button42.Text = "H"
        '
        'GridButton43
        '
        Me.GridButton43.Location = New System.Drawing.Point(972, 56)
        Me.GridButton43.Name = "B43"
        Me.GridButton43.Size = New System.Drawing.Size(46, 40)
        Me.GridButton43.Text = "I"
        '
        'GridButton44
        '
        Me.GridButton44.Location = New System.Drawing.Point(1020, 56)
        Me.GridButton44.Name = "B44"
        Me.GridButton44.Size = New System.Drawing.Size(46, 40)
        Me.GridButton44.Text = "J"
        '
        'GridButton45
        '
        Me.GridButton45.Location = New System.Drawing.Point(12, 100)
        Me.GridButton45.Name = "B45"
        Me.GridButton45.Size = New System.Drawing.Size(46, 40)
        Me.GridButton45.Text = "K"
        '
        'GridButton46
        '
        Me.GridButton46.Location = New System.Drawing.Point(60, 100)
        Me.GridButton46.Name = "B46"
        Me.GridButton46.Size = New System.Drawing.Size(46, 40)
        Me.GridButton46.Text = "L"
        '
        'GridButton47
        '
        Me.GridButton47.Location = New System.Drawing.Point(108, 100)
        Me.GridButton47.Name = "B47"
        Me.GridButton47.Size = New System.Drawing.Size(46, 40)
        Me.GridButton47.Text = "M"
        '
        'GridButton48
        '
        Me.GridButton48.Location = New System.Drawing.Point(156, 100)
        Me.GridButton48.Name = "B48"
        Me.GridButton48.Size = New System.Drawing.Size(46, 40)
        Me.GridButton48.Text = "N"
        '
        'GridButton49
        '
        Me.GridButton49.Location = New System.Drawing.Point(204, 100)
        Me.GridButton49.Name = "B49"
        Me.GridButton49.Size = New System.Drawing.Size(46, 40)
        Me.GridButton49.Text = "O"
        '
        'GridButton50
        '
        Me.GridButton50.Location = New System.Drawing.Point(252, 100)
        Me.GridButton50.Name = "B50"
        Me.GridButton50.Size = New System.Drawing.Size(46, 40)
        Me.GridButton50.Text = "P"
        '
        'GridButton51
        '
        Me.GridButton51.Location = New System.Drawing.Point(300, 100)
        Me.GridButton51.Name = "B51"
        Me.GridButton51.Size = New System.Drawing.Size(46, 40)
        Me.GridButton51.Text = "Q"
        '
        'GridButton52
        '
        Me.GridButton52.Location = New System.Drawing.Point(348, 100)
        Me.GridButton52.Name = "B52"
        Me.GridButton52.Size = New System.Drawing.Size(46, 40)
        Me.GridButton52.Text = "R"
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(396, 100)
        Me.Button53.Name = "B53"
        Me.Button53.Size = New System.Drawing.Size(46, 40)
        Me.Button53.Text = "S"
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(444, 100)
        Me.Button54.Name = "B54"
        Me.Button54.Size = New System.Drawing.Size(46, 40)
        Me.Button54.Text = "T"
        '
        'Button55
        '
        Me.Button55.Location = New System.Drawing.Point(492, 100)
        Me.Button55.Name = "B55"
        Me.Button55.Size = New System.Drawing.Size(46, 40)
        Me.Button55.Text = "U"
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(540, 100)
        Me.Button56.Name = "B56"
        Me.Button56.Size = New System.Drawing.Size(46, 40)
        Me.Button56.Text = "V"
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(588, 100)
        Me.Button57.Name = "B57"
        Me.Button57.Size = New System.Drawing.Size(46, 40)
        Me.Button57.Text = "W"
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(636, 100)
        Me.Button58.Name = "B58"
        Me.Button58.Size = New System.Drawing.Size(46, 40)
        Me.Button58.Text = "X"
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(684, 100)
        Me.Button59.Name = "B59"
        Me.Button59.Size = New System.Drawing.Size(46, 40)
        Me.Button59.Text = "Y"
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(732, 100)
        Me.Button60.Name = "B60"
        Me.Button60.Size = New System.Drawing.Size(46, 40)
        Me.Button60.Text = "Z"
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(780, 100)
        Me.Button61.Name = "B61"
        Me.Button61.Size = New System.Drawing.Size(46, 40)
        Me.Button61.Text = "Ì"
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(828, 100)
        Me.Button62.Name = "B62"
        Me.Button62.Size = New System.Drawing.Size(46, 40)
        Me.Button62.Text = "Ë"
        '
        'Button63
        '
        Me.Button63.Location = New System.Drawing.Point(876, 100)
        Me.Button63.Name = "B63"
        Me.Button63.Size = New System.Drawing.Size(46, 40)
        Me.Button63.Text = "Ñ"
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(924, 100)
        Me.Button64.Name = "B64"
        Me.Button64.Size = New System.Drawing.Size(46, 40)
        Me.Button64.Text = "Ø"
        '
        'Button65
        '
        Me.Button65.Location = New System.Drawing.Point(972, 100)
        Me.Button65.Name = "B65"
        Me.Button65.Size = New System.Drawing.Size(46, 40)
        Me.Button65.Text = "Å"
        '
        'Button66
        '
        Me.Button66.Location = New System.Drawing.Point(1020, 100)
        Me.Button66.Name = "B66"
        Me.Button66.Size = New System.Drawing.Size(46, 40)
        Me.Button66.Text = "Ã"
        '
        'Button67
        '
        Me.Button67.Location = New System.Drawing.Point(12, 144)
        Me.Button67.Name = "B67"
        Me.Button67.Size = New System.Drawing.Size(46, 40)
        Me.Button67.Text = "Ô"
        '
        'Button68
        '
        Me.Button68.Location = New System.Drawing.Point(60, 144)
        Me.Button68.Name = "B68"
        Me.Button68.Size = New System.Drawing.Size(46, 40)
        Me.Button68.Text = "Ó"
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(108, 144)
        Me.Button69.Name = "B69"
        Me.Button69.Size = New System.Drawing.Size(46, 40)
        Me.Button69.Text = "Î"
        '
        'Button70
        '
        Me.Button70.Location = New System.Drawing.Point(156, 144)
        Me.Button70.Name = "B70"
        Me.Button70.Size = New System.Drawing.Size(46, 40)
        Me.Button70.Text = "Ð"
        '
        'Button71
        '
        Me.Button71.Location = New System.Drawing.Point(204, 144)
        Me.Button71.Name = "B71"
        Me.Button71.Size = New System.Drawing.Size(46, 40)
        Me.Button71.Text = "Ï"
        '
        'Button72
        '
        Me.Button72.Location = New System.Drawing.Point(252, 144)
        Me.Button72.Name = "B72"
        Me.Button72.Size = New System.Drawing.Size(46, 40)
        Me.Button72.Text = "Í"
        '
        'Button73
        '
        Me.Button73.Location = New System.Drawing.Point(300, 144)
        Me.Button73.Name = "B73"
        Me.Button73.Size = New System.Drawing.Size(46, 40)
        Me.Button73.Text = "."
        '
        'Button74
        '
        Me.Button74.Location = New System.Drawing.Point(348, 144)
        Me.Button74.Name = "B74"
        Me.Button74.Size = New System.Drawing.Size(46, 40)
        Me.Button74.Text = ","
        '
        'Button75
        '
        Me.Button75.Location = New System.Drawing.Point(396, 144)
        Me.Button75.Name = "B75"
        Me.Button75.Size = New System.Drawing.Size(46, 40)
        Me.Button75.Text = "-"
        '
        'Button76
        '
        Me.Button76.Location = New System.Drawing.Point(444, 144)
        Me.Button76.Name = "B76"
        Me.Button76.Size = New System.Drawing.Size(46, 40)
        Me.Button76.Text = "+"
        '
        'Button77
        '
        Me.Button77.Location = New System.Drawing.Point(492, 144)
        Me.Button77.Name = "B77"
        Me.Button77.Size = New System.Drawing.Size(46, 40)
        Me.Button77.Text = "/"
        '
        'Button78
        '
        Me.Button78.Location = New System.Drawing.Point(540, 144)
        Me.Button78.Name = "B78"
        Me.Button78.Size = New System.Drawing.Size(46, 40)
        Me.Button78.Text = "±"
        '
        'Button79
        '
        Me.Button79.Location = New System.Drawing.Point(588, 144)
        Me.Button79.Name = "B79"
        Me.Button79.Size = New System.Drawing.Size(46, 40)
        Me.Button79.Text = "("
        '
        'Button80
        '
        Me.Button80.Location = New System.Drawing.Point(636, 144)
        Me.Button80.Name = "B80"
        Me.Button80.Size = New System.Drawing.Size(46, 40)
        Me.Button80.Text = ")"
        '
        'Button81
        '
        Me.Button81.Location = New System.Drawing.Point(684, 144)
        Me.Button81.Name = "B81"
        Me.Button81.Size = New System.Drawing.Size(46, 40)
        Me.Button81.Text = "°"
        '
        'Button82
        '
        Me.Button82.Location = New System.Drawing.Point(732, 144)
        Me.Button82.Name = "B82"
        Me.Button82.Size = New System.Drawing.Size(46, 40)
        Me.Button82.Text = "×"
        '
        'GridButton83
        '
        Me.GridButton83.Location = New System.Drawing.Point(780, 144)
        Me.GridButton83.Name = "B83"
        Me.GridButton83.Size = New System.Drawing.Size(46, 40)
        Me.GridButton83.Text = "="
        '
        'GridButton84
        '
        Me.GridButton84.Location = New System.Drawing.Point(828, 144)
        Me.GridButton84.Name = "B84"
        Me.GridButton84.Size = New System.Drawing.Size(46, 40)
        Me.GridButton84.Text = ":"
        '
        'GridButton85
        '
        Me.GridButton85.Location = New System.Drawing.Point(876, 144)
        Me.GridButton85.Name = "B85"
        Me.GridButton85.Size = New System.Drawing.Size(46, 40)
        Me.GridButton85.Text = ";"
        '
        'GridButton86
        '
        Me.GridButton86.Location = New System.Drawing.Point(924, 144)
        Me.GridButton86.Name = "B86"
        Me.GridButton86.Size = New System.Drawing.Size(46, 40)
        Me.GridButton86.Text = "<"
        '
        'GridButton87
        '
        Me.GridButton87.Location = New System.Drawing.Point(972, 144)
        Me.GridButton87.Name = "B87"
        Me.GridButton87.Size = New System.Drawing.Size(46, 40)
        Me.GridButton87.Text = ">"
        '
        'GridButton88
        '
        Me.GridButton88.Location = New System.Drawing.Point(1020, 144)
        Me.GridButton88.Name = "B88"
        Me.GridButton88.Size = New System.Drawing.Size(46, 40)
        Me.GridButton88.Text = "?"
        '
        'GridButton89
        '
        Me.GridButton89.Location = New System.Drawing.Point(12, 188)
        Me.GridButton89.Name = "B89"
        Me.GridButton89.Size = New System.Drawing.Size(46, 40)
        Me.GridButton89.Text = "!"
        '
        'Button90
        '
        Me.Button90.Location = New System.Drawing.Point(60, 188)
        Me.Button90.Name = "B90"
        Me.Button90.Size = New System.Drawing.Size(46, 40)
        Me.Button90.Text = "#"
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(108, 188)
        Me.Button91.Name = "B91"
        Me.Button91.Size = New System.Drawing.Size(46, 40)
        Me.Button91.Text = "%"
        '
        'Button92
        '
        Me.Button92.Location = New System.Drawing.Point(156, 188)
        Me.Button92.Name = "B92"
        Me.Button92.Size = New System.Drawing.Size(46, 40)
        Me.Button92.Text = "*"
        '
        'Button93
        '
        Me.Button93.Location = New System.Drawing.Point(204, 188)
        Me.Button93.Name = "B93"
        Me.Button93.Size = New System.Drawing.Size(46, 40)
        Me.Button93.Text = "'"
        '
        'Button94
        '
        Me.Button94.Location = New System.Drawing.Point(252, 188)
        Me.Button94.Name = "B94"
        Me.Button94.Size = New System.Drawing.Size(46, 40)
        Me.Button94.Text = """"
        '
        'Button95
        '
        Me.Button95.Location = New System.Drawing.Point(300, 188)
        Me.Button95.Name = "B95"
        Me.Button95.Size = New System.Drawing.Size(46, 40)
        Me.Button95.Text = "@"
        '
        'Button96
        '
        Me.Button96.Location = New System.Drawing.Point(348, 188)
        Me.Button96.Name = "B96"
        Me.Button96.Size = New System.Drawing.Size(46, 40)
        Me.Button96.Text = "$"
        '
        'Button97
        '
        Me.Button97.Location = New System.Drawing.Point(396, 188)
        Me.Button97.Name = "B97"
        Me.Button97.Size = New System.Drawing.Size(46, 40)
        Me.Button97.Text = "["
        '
        'Button98
        '
        Me.Button98.Location = New System.Drawing.Point(444, 188)
        Me.Button98.Name = "B98"
        Me.Button98.Size = New System.Drawing.Size(46, 40)
        Me.Button98.Text = "]"
        '
        'Button99
        '
        Me.Button99.Location = New System.Drawing.Point(492, 188)
        Me.Button99.Name = "B99"
        Me.Button99.Size = New System.Drawing.Size(46, 40)
        Me.Button99.Text = "À"
        '
        'Button100
        '
        Me.Button100.Location = New System.Drawing.Point(540, 188)
        Me.Button100.Name = "B100"
        Me.Button100.Size = New System.Drawing.Size(46, 40)
        Me.Button100.Text = "Á"
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(588, 188)
        Me.Button101.Name = "B101"
        Me.Button101.Size = New System.Drawing.Size(46, 40)
        Me.Button101.Text = "Â"
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(636, 188)
        Me.Button102.Name = "B102"
        Me.Button102.Size = New System.Drawing.Size(46, 40)
        Me.Button102.Text = "Ä"
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(684, 188)
        Me.Button103.Name = "B103"
        Me.Button103.Size = New System.Drawing.Size(46, 40)
        Me.Button103.Text = "Æ"
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(732, 188)
        Me.Button104.Name = "B104"
        Me.Button104.Size = New System.Drawing.Size(46, 40)
        Me.Button104.Text = "Ç"
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(780, 188)
        Me.Button105.Name = "B105"
        Me.Button105.Size = New System.Drawing.Size(46, 40)
        Me.Button105.Text = "È"
        '
        'Button106
        '
        Me.Button106.Location = New System.Drawing.Point(828, 188)
        Me.Button106.Name = "B106"
        Me.Button106.Size = New System.Drawing.Size(46, 40)
        Me.Button106.Text = "É"
        '
        'Button107
        '
        Me.Button107.Location = New System.Drawing.Point(876, 188)
        Me.Button107.Name = "B107"
        Me.Button107.Size = New System.Drawing.Size(46, 40)
        Me.Button107.Text = "Ê"
        '
        'Button108
        '
        Me.Button108.Location = New System.Drawing.Point(924, 188)
        Me.Button108.Name = "B108"
        Me.Button108.Size = New System.Drawing.Size(46, 40)
        Me.Button108.Text = "Ò"
        '
        'Button109
        '
        Me.Button109.Location = New System.Drawing.Point(972, 188)
        Me.Button109.Name = "B109"
        Me.Button109.Size = New System.Drawing.Size(46, 40)
        Me.Button109.Text = "Õ"
        '
        'btnCharMap
        '
        Me.btnCharMap.Location = New System.Drawing.Point(12, 240)
        Me.btnCharMap.Name = "btnCharMap"
        Me.btnCharMap.Size = New System.Drawing.Size(140, 32)
        Me.btnCharMap.Text = "Character Map"
        '
        'btnCopyFCF
        '
        Me.btnCopyFCF.Location = New System.Drawing.Point(160, 240)
        Me.btnCopyFCF.Name = "btnCopyFCF"
        Me.btnCopyFCF.Size = New System.Drawing.Size(140, 32)
        Me.btnCopyFCF.Text = "Copy FCF"
        '
        'btnClearFCF
        '
        Me.btnClearFCF.Location = New System.Drawing.Point(308, 240)
        Me.btnClearFCF.Name = "btnClearFCF"
        Me.btnClearFCF.Size = New System.Drawing.Size(140, 32)
        Me.btnClearFCF.Text = "Clear"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 18)
        Me.Label6.Text = "Symbol"
        '
        'cboCompositeSymbol
        '
        Me.cboCompositeSymbol.Location = New System.Drawing.Point(12, 32)
        Me.cboCompositeSymbol.Name = "cboCompositeSymbol"
        Me.cboCompositeSymbol.Size = New System.Drawing.Size(300, 26)
        '
        'rbtComposite
        '
        Me.rbtComposite.Checked = True
        Me.rbtComposite.Location = New System.Drawing.Point(330, 32)
        Me.rbtComposite.Name = "rbtComposite"
        Me.rbtComposite.Size = New System.Drawing.Size(120, 26)
        Me.rbtComposite.Text = "Composite"
        '
        'rbtStacked
        '
        Me.rbtStacked.Location = New System.Drawing.Point(460, 32)
        Me.rbtStacked.Name = "rbtStacked"
        Me.rbtStacked.Size = New System.Drawing.Size(120, 26)
        Me.rbtStacked.Text = "Stacked"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(70, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 18)
        Me.Label13.Text = "Tolerance"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(180, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 18)
        Me.Label14.Text = "Modifier"
        '
        'chkComp0
        '
        Me.chkComp0.Location = New System.Drawing.Point(12, 194)
        Me.chkComp0.Name = "chkComp0"
        Me.chkComp0.Size = New System.Drawing.Size(56, 28)
        Me.chkComp0.Text = "Ø"
        '
        'chkDynamic0
        '
        Me.chkDynamic0.Visible = False
        Me.chkDynamic0.Location = New System.Drawing.Point(12, 194)
        Me.chkDynamic0.Name = "chkDynamic0"
        Me.chkDynamic0.Size = New System.Drawing.Size(56, 28)
        Me.chkDynamic0.Text = "ð"
        '
        'txtComp0
        '
        Me.txtComp0.Location = New System.Drawing.Point(70, 194)
        Me.txtComp0.Name = "txtComp0"
        Me.txtComp0.Size = New System.Drawing.Size(100, 26)
        '
        'cboComp0
        '
        Me.cboComp0.Tag = "ModifierCombo"
        Me.cboComp0.Location = New System.Drawing.Point(180, 194)
        Me.cboComp0.Name = "cboComp0"
        Me.cboComp0.Size = New System.Drawing.Size(110, 26)
        '
        'chkComp1
        '
        Me.chkComp1.Location = New System.Drawing.Point(12, 160)
        Me.chkComp1.Name = "chkComp1"
        Me.chkComp1.Size = New System.Drawing.Size(56, 28)
        Me.chkComp1.Text = "Ø"
        '
        'chkDynamic1
        '
        Me.chkDynamic1.Visible = False
        Me.chkDynamic1.Location = New System.Drawing.Point(12, 160)
        Me.chkDynamic1.Name = "chkDynamic1"
        Me.chkDynamic1.Size = New System.Drawing.Size(56, 28)
        Me.chkDynamic1.Text = "ð"
        '
        'txtComp1
        '
        Me.txtComp1.Location = New System.Drawing.Point(70, 160)
        Me.txtComp1.Name = "txtComp1"
        Me.txtComp1.Size = New System.Drawing.Size(100, 26)
        '
        'cboComp1
        '
        Me.cboComp1.Tag = "ModifierCombo"
        Me.cboComp1.Location = New System.Drawing.Point(180, 160)
        Me.cboComp1.Name = "cboComp1"
        Me.cboComp1.Size = New System.Drawing.Size(110, 26)
        '
        'chkComp2
        '
        Me.chkComp2.Location = New System.Drawing.Point(12, 126)
        Me.chkComp2.Name = "chkComp2"
        Me.chkComp2.Size = New System.Drawing.Size(56, 28)
        Me.chkComp2.Text = "Ø"
        '
        'chkDynamic2
        '
        Me.chkDynamic2.Visible = False
        Me.chkDynamic2.Location = New System.Drawing.Point(12, 126)
        Me.chkDynamic2.Name = "chkDynamic2"
        Me.chkDynamic2.Size = New System.Drawing.Size(56, 28)
        Me.chkDynamic2.Text = "ð"
        '
        'txtComp2
        '
        Me.txtComp2.Location = New System.Drawing.Point(70, 126)
        Me.txtComp2.Name = "txtComp2"
        Me.txtComp2.Size = New System.Drawing.Size(100, 26)
        '
        'cboComp2
        '
        Me.cboComp2.Tag = "ModifierCombo"
        Me.cboComp2.Location = New System.Drawing.Point(180, 126)
        Me.cboComp2.Name = "cboComp2"
        Me.cboComp2.Size = New System.Drawing.Size(110, 26)
        '
        'chkComp3
        '
        Me.chkComp3.Location = New System.Drawing.Point(12, 92)
        Me.chkComp3.Name = "chkComp3"
        Me.chkComp3.Size = New System.Drawing.Size(56, 28)
        Me.chkComp3.Text = "Ø"
        '
        'txtComp3
        '
        Me.txtComp3.Location = New System.Drawing.Point(70, 92)
        Me.txtComp3.Name = "txtComp3"
        Me.txtComp3.Size = New System.Drawing.Size(100, 26)
        '
        'cboComp3
        '
        Me.cboComp3.Tag = "ModifierCombo"
        Me.cboComp3.Location = New System.Drawing.Point(180, 92)
        Me.cboComp3.Name = "cboComp3"
        Me.cboComp3.Size = New System.Drawing.Size(110, 26)
        '
        'gbxCompDatums
        '
        Me.gbxCompDatums.Controls.Add(Me.cboCompDatumPrimary)
        Me.gbxCompDatums.Controls.Add(Me.cboCompDatumModifierPrimary)
        Me.gbxCompDatums.Controls.Add(Me.chkCompTransPrimary)
        Me.gbxCompDatums.Controls.Add(Me.cboCompDatumSecondary)
        Me.gbxCompDatums.Controls.Add(Me.cboCompDatumModifierSecondary)
        Me.gbxCompDatums.Controls.Add(Me.chkCompTransSecondary)
        Me.gbxCompDatums.Controls.Add(Me.cboCompDatumTertiary)
        Me.gbxCompDatums.Controls.Add(Me.cboCompDatumModifierTertiary)
        Me.gbxCompDatums.Controls.Add(Me.chkCompTransTertiary)
        Me.gbxCompDatums.Location = New System.Drawing.Point(330, 72)
        Me.gbxCompDatums.Name = "gbxCompDatums"
        Me.gbxCompDatums.Size = New System.Drawing.Size(420, 124)
        Me.gbxCompDatums.Text = "Datums"
        '
        'cboCompDatumPrimary
        '
        Me.cboCompDatumPrimary.Tag = "DatumCombo"
        Me.cboCompDatumPrimary.Location = New System.Drawing.Point(10, 22)
        Me.cboCompDatumPrimary.Name = "cboCompDatumPrimary"
        Me.cboCompDatumPrimary.Size = New System.Drawing.Size(70, 26)
        '
        'cboCompDatumModifierPrimary
        '
        Me.cboCompDatumModifierPrimary.Tag = "ModifierCombo"
        Me.cboCompDatumModifierPrimary.Location = New System.Drawing.Point(88, 22)
        Me.cboCompDatumModifierPrimary.Name = "cboCompDatumModifierPrimary"
        Me.cboCompDatumModifierPrimary.Size = New System.Drawing.Size(110, 26)
        '
        'chkCompTransPrimary
        '
        Me.chkCompTransPrimary.Location = New System.Drawing.Point(206, 22)
        Me.chkCompTransPrimary.Name = "chkCompTransPrimary"
        Me.chkCompTransPrimary.Size = New System.Drawing.Size(56, 28)
        Me.chkCompTransPrimary.Text = "Ã"
        '
        'cboCompDatumSecondary
        '
        Me.cboCompDatumSecondary.Tag = "DatumCombo"
        Me.cboCompDatumSecondary.Location = New System.Drawing.Point(10, 54)
        Me.cboCompDatumSecondary.Name = "cboCompDatumSecondary"
        Me.cboCompDatumSecondary.Size = New System.Drawing.Size(70, 26)
        '
        'cboCompDatumModifierSecondary
        '
        Me.cboCompDatumModifierSecondary.Tag = "ModifierCombo"
        Me.cboCompDatumModifierSecondary.Location = New System.Drawing.Point(88, 54)
        Me.cboCompDatumModifierSecondary.Name = "cboCompDatumModifierSecondary"
        Me.cboCompDatumModifierSecondary.Size = New System.Drawing.Size(110, 26)
        '
        'chkCompTransSecondary
        '
        Me.chkCompTransSecondary.Location = New System.Drawing.Point(206, 54)
        Me.chkCompTransSecondary.Name = "chkCompTransSecondary"
        Me.chkCompTransSecondary.Size = New System.Drawing.Size(56, 28)
        Me.chkCompTransSecondary.Text = "Ã"
        '
        'cboCompDatumTertiary
        '
        Me.cboCompDatumTertiary.Tag = "DatumCombo"
        Me.cboCompDatumTertiary.Location = New System.Drawing.Point(10, 86)
        Me.cboCompDatumTertiary.Name = "cboCompDatumTertiary"
        Me.cboCompDatumTertiary.Size = New System.Drawing.Size(70, 26)
        '
        'cboCompDatumModifierTertiary
        '
        Me.cboCompDatumModifierTertiary.Tag = "ModifierCombo"
        Me.cboCompDatumModifierTertiary.Location = New System.Drawing.Point(88, 86)
        Me.cboCompDatumModifierTertiary.Name = "cboCompDatumModifierTertiary"
        Me.cboCompDatumModifierTertiary.Size = New System.Drawing.Size(110, 26)
        '
        'chkCompTransTertiary
        '
        Me.chkCompTransTertiary.Location = New System.Drawing.Point(206, 86)
        Me.chkCompTransTertiary.Name = "chkCompTransTertiary"
        Me.chkCompTransTertiary.Size = New System.Drawing.Size(56, 28)
        Me.chkCompTransTertiary.Text = "Ã"
        '
        'btnCompCreateFCF
        '
        Me.btnCompCreateFCF.Location = New System.Drawing.Point(12, 236)
        Me.btnCompCreateFCF.Name = "btnCompCreateFCF"
        Me.btnCompCreateFCF.Size = New System.Drawing.Size(140, 32)
        Me.btnCompCreateFCF.Text = "Create FCF"
        '
        'picComp
        '
        Me.picComp.Location = New System.Drawing.Point(12, 276)
        Me.picComp.Name = "picComp"
        Me.picComp.Size = New System.Drawing.Size(1080, 260)
        '
        'cboPerUnitSymbol
        '
        Me.cboPerUnitSymbol.Location = New System.Drawing.Point(12, 12)
        Me.cboPerUnitSymbol.Name = "cboPerUnitSymbol"
        Me.cboPerUnitSymbol.Size = New System.Drawing.Size(300, 26)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkStraightPrimaryDia)
        Me.GroupBox1.Controls.Add(Me.txtPerUnitPrimary)
        Me.GroupBox1.Controls.Add(Me.chkPerUnitFreeStatePrimary)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 64)
        Me.GroupBox1.Text = "Tolerance"
        '
        'chkStraightPrimaryDia
        '
        Me.chkStraightPrimaryDia.Location = New System.Drawing.Point(10, 24)
        Me.chkStraightPrimaryDia.Name = "chkStraightPrimaryDia"
        Me.chkStraightPrimaryDia.Size = New System.Drawing.Size(56, 28)
        Me.chkStraightPrimaryDia.Text = "Ø"
        '
        'txtPerUnitPrimary
        '
        Me.txtPerUnitPrimary.Location = New System.Drawing.Point(70, 24)
        Me.txtPerUnitPrimary.Name = "txtPerUnitPrimary"
        Me.txtPerUnitPrimary.Size = New System.Drawing.Size(100, 26)
        '
        'chkPerUnitFreeStatePrimary
        '
        Me.chkPerUnitFreeStatePrimary.Location = New System.Drawing.Point(180, 24)
        Me.chkPerUnitFreeStatePrimary.Name = "chkPerUnitFreeStatePrimary"
        Me.chkPerUnitFreeStatePrimary.Size = New System.Drawing.Size(56, 28)
        Me.chkPerUnitFreeStatePrimary.Text = "Å"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkStraightPerUnitDia)
        Me.GroupBox2.Controls.Add(Me.txtPerUnitPer)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.chkPerUnitSquare)
        Me.GroupBox2.Controls.Add(Me.chkPerUnitDiameter)
        Me.GroupBox2.Controls.Add(Me.txtPerUnitUnit)
        Me.GroupBox2.Controls.Add(Me.chkPerUnitFreeStatePerUnit)
        Me.GroupBox2.Location = New System.Drawing.Point(330, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 64)
        Me.GroupBox2.Text = "Per Unit"
        '
        'chkStraightPerUnitDia
        '
        Me.chkStraightPerUnitDia.Location = New System.Drawing.Point(10, 24)
        Me.chkStraightPerUnitDia.Name = "chkStraightPerUnitDia"
        Me.chkStraightPerUnitDia.Size = New System.Drawing.Size(56, 28)
        Me.chkStraightPerUnitDia.Text = "Ø"
        '
        'txtPerUnitPer
        '
        Me.txtPerUnitPer.Location = New System.Drawing.Point(70, 24)
        Me.txtPerUnitPer.Name = "txtPerUnitPer"
        Me.txtPerUnitPer.Size = New System.Drawing.Size(100, 26)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(176, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 18)
        Me.Label15.Text = "/"
        '
        'chkPerUnitSquare
        '
        Me.chkPerUnitSquare.Location = New System.Drawing.Point(200, 24)
        Me.chkPerUnitSquare.Name = "chkPerUnitSquare"
        Me.chkPerUnitSquare.Size = New System.Drawing.Size(56, 28)
        Me.chkPerUnitSquare.Text = "Ô"
        '
        'chkPerUnitDiameter
        '
        Me.chkPerUnitDiameter.Location = New System.Drawing.Point(260, 24)
        Me.chkPerUnitDiameter.Name = "chkPerUnitDiameter"
        Me.chkPerUnitDiameter.Size = New System.Drawing.Size(56, 28)
        Me.chkPerUnitDiameter.Text = "Ø"
        '
        'txtPerUnitUnit
        '
        Me.txtPerUnitUnit.Location = New System.Drawing.Point(320, 24)
        Me.txtPerUnitUnit.Name = "txtPerUnitUnit"
        Me.txtPerUnitUnit.Size = New System.Drawing.Size(100, 26)
        '
        'chkPerUnitFreeStatePerUnit
        '
        Me.chkPerUnitFreeStatePerUnit.Location = New System.Drawing.Point(430, 24)
        Me.chkPerUnitFreeStatePerUnit.Name = "chkPerUnitFreeStatePerUnit"
        Me.chkPerUnitFreeStatePerUnit.Size = New System.Drawing.Size(56, 28)
        Me.chkPerUnitFreeStatePerUnit.Text = "Å"
        '
        'btnPerUnitCreateFCF
        '
        Me.btnPerUnitCreateFCF.Location = New System.Drawing.Point(12, 126)
        Me.btnPerUnitCreateFCF.Name = "btnPerUnitCreateFCF"
        Me.btnPerUnitCreateFCF.Size = New System.Drawing.Size(140, 32)
        Me.btnPerUnitCreateFCF.Text = "Create FCF"
        '
        'picPerUnit
        '
        Me.picPerUnit.Location = New System.Drawing.Point(12, 166)
        Me.picPerUnit.Name = "picPerUnit"
        Me.picPerUnit.Size = New System.Drawing.Size(1400, 220)
        '
        'gbxSurfaceFinish
        '
        Me.gbxSurfaceFinish.Controls.Add(Me.picSFImage)
        Me.gbxSurfaceFinish.Controls.Add(Me.txtSFMax)
        Me.gbxSurfaceFinish.Controls.Add(Me.txtSFMin)
        Me.gbxSurfaceFinish.Controls.Add(Me.txtSFAllowance)
        Me.gbxSurfaceFinish.Controls.Add(Me.txtSFWaviness)
        Me.gbxSurfaceFinish.Controls.Add(Me.txtSFCutoff)
        Me.gbxSurfaceFinish.Controls.Add(Me.txtSFSpacing)
        Me.gbxSurfaceFinish.Controls.Add(Me.cboSF)
        Me.gbxSurfaceFinish.Controls.Add(Me.btnASMESurfaceFinish)
        Me.gbxSurfaceFinish.Controls.Add(Me.picSurfaceFinish)
        Me.gbxSurfaceFinish.Location = New System.Drawing.Point(8, 8)
        Me.gbxSurfaceFinish.Name = "gbxSurfaceFinish"
        Me.gbxSurfaceFinish.Size = New System.Drawing.Size(640, 545)
        Me.gbxSurfaceFinish.Text = "ASME"
        '
        'picSFImage
        '
        Me.picSFImage.Image = Global.Y14._5_GDT.My.Resources.Resources.SF_New
        Me.picSFImage.Location = New System.Drawing.Point(10, 22)
        Me.picSFImage.Name = "picSFImage"
        Me.picSFImage.Size = New System.Drawing.Size(200, 150)
        '
        'txtSFMax
        '
        Me.txtSFMax.Location = New System.Drawing.Point(220, 22)
        Me.txtSFMax.Name = "txtSFMax"
        Me.txtSFMax.Size = New System.Drawing.Size(100, 26)
        '
        'txtSFMin
        '
        Me.txtSFMin.Location = New System.Drawing.Point(220, 56)
        Me.txtSFMin.Name = "txtSFMin"
        Me.txtSFMin.Size = New System.Drawing.Size(100, 26)
        '
        'txtSFAllowance
        '
        Me.txtSFAllowance.Location = New System.Drawing.Point(220, 90)
        Me.txtSFAllowance.Name = "txtSFAllowance"
        Me.txtSFAllowance.Size = New System.Drawing.Size(100, 26)
        '
        'txtSFWaviness
        '
        Me.txtSFWaviness.Location = New System.Drawing.Point(330, 22)
        Me.txtSFWaviness.Name = "txtSFWaviness"
        Me.txtSFWaviness.Size = New System.Drawing.Size(100, 26)
        '
        'txtSFCutoff
        '
        Me.txtSFCutoff.Location = New System.Drawing.Point(330, 56)
        Me.txtSFCutoff.Name = "txtSFCutoff"
        Me.txtSFCutoff.Size = New System.Drawing.Size(100, 26)
        '
        'txtSFSpacing
        '
        Me.txtSFSpacing.Location = New System.Drawing.Point(330, 90)
        Me.txtSFSpacing.Name = "txtSFSpacing"
        Me.txtSFSpacing.Size = New System.Drawing.Size(100, 26)
        '
        'cboSF
        '
        Me.cboSF.Font = New System.Drawing.Font("WeldSymbols", 15.75!)
        Me.cboSF.Location = New System.Drawing.Point(10, 180)
        Me.cboSF.Name = "cboSF"
        Me.cboSF.Size = New System.Drawing.Size(120, 26)
        '
        'btnASMESurfaceFinish
        '
        Me.btnASMESurfaceFinish.Location = New System.Drawing.Point(140, 180)
        Me.btnASMESurfaceFinish.Name = "btnASMESurfaceFinish"
        Me.btnASMESurfaceFinish.Size = New System.Drawing.Size(140, 32)
        Me.btnASMESurfaceFinish.Text = "Create"
        '
        'picSurfaceFinish
        '
        Me.picSurfaceFinish.Location = New System.Drawing.Point(10, 224)
        Me.picSurfaceFinish.Name = "picSurfaceFinish"
        Me.picSurfaceFinish.Size = New System.Drawing.Size(620, 310)
        '
        'gbxJIS
        '
        Me.gbxJIS.Controls.Add(Me.cboJIS)
        Me.gbxJIS.Controls.Add(Me.btnJISSurfaceFinish)
        Me.gbxJIS.Controls.Add(Me.picJIS)
        Me.gbxJIS.Location = New System.Drawing.Point(656, 8)
        Me.gbxJIS.Name = "gbxJIS"
        Me.gbxJIS.Size = New System.Drawing.Size(440, 545)
        Me.gbxJIS.Text = "JIS"
        '
        'cboJIS
        '
        Me.cboJIS.Font = New System.Drawing.Font("Y14.5-2018", 24!)
        Me.cboJIS.Location = New System.Drawing.Point(10, 22)
        Me.cboJIS.Name = "cboJIS"
        Me.cboJIS.Size = New System.Drawing.Size(200, 26)
        '
        'btnJISSurfaceFinish
        '
        Me.btnJISSurfaceFinish.Location = New System.Drawing.Point(220, 22)
        Me.btnJISSurfaceFinish.Name = "btnJISSurfaceFinish"
        Me.btnJISSurfaceFinish.Size = New System.Drawing.Size(140, 32)
        Me.btnJISSurfaceFinish.Text = "Create"
        '
        'picJIS
        '
        Me.picJIS.Location = New System.Drawing.Point(10, 224)
        Me.picJIS.Name = "picJIS"
        Me.picJIS.Size = New System.Drawing.Size(420, 310)
        '
        'txtWeldTL
        '
        Me.txtWeldTL.Location = New System.Drawing.Point(12, 12)
        Me.txtWeldTL.Name = "txtWeldTL"
        Me.txtWeldTL.Size = New System.Drawing.Size(100, 26)
        '
        'txtWeldBL
        '
        Me.txtWeldBL.Location = New System.Drawing.Point(12, 226)
        Me.txtWeldBL.Name = "txtWeldBL"
        Me.txtWeldBL.Size = New System.Drawing.Size(100, 26)
        '
        'txtWeldTM
        '
        Me.txtWeldTM.Location = New System.Drawing.Point(162, 12)
        Me.txtWeldTM.Name = "txtWeldTM"
        Me.txtWeldTM.Size = New System.Drawing.Size(100, 26)
        '
        'txtWeldBM
        '
        Me.txtWeldBM.Location = New System.Drawing.Point(162, 226)
        Me.txtWeldBM.Name = "txtWeldBM"
        Me.txtWeldBM.Size = New System.Drawing.Size(100, 26)
        '
        'txtWeldTR
        '
        Me.txtWeldTR.Location = New System.Drawing.Point(312, 12)
        Me.txtWeldTR.Name = "txtWeldTR"
        Me.txtWeldTR.Size = New System.Drawing.Size(100, 26)
        '
        'txtWeldBR
        '
        Me.txtWeldBR.Location = New System.Drawing.Point(312, 226)
        Me.txtWeldBR.Name = "txtWeldBR"
        Me.txtWeldBR.Size = New System.Drawing.Size(100, 26)
        '
        'picWeldImage
        '
        Me.picWeldImage.Image = Global.Y14._5_GDT.My.Resources.Resources.Weld_New
        Me.picWeldImage.Location = New System.Drawing.Point(12, 46)
        Me.picWeldImage.Name = "picWeldImage"
        Me.picWeldImage.Size = New System.Drawing.Size(400, 170)
        '
        'cboWeld
        '
        Me.cboWeld.Font = New System.Drawing.Font("WeldSymbols", 39.75!)
        Me.cboWeld.Location = New System.Drawing.Point(470, 12)
        Me.cboWeld.Name = "cboWeld"
        Me.cboWeld.Size = New System.Drawing.Size(100, 26)
        '
        'cboWeldModTop
        '
        Me.cboWeldModTop.Font = New System.Drawing.Font("WeldSymbols", 15.75!)
        Me.cboWeldModTop.Items.AddRange(New Object() {"", "ú", "û", "ü"})
        Me.cboWeldModTop.Location = New System.Drawing.Point(580, 12)
        Me.cboWeldModTop.Name = "cboWeldModTop"
        Me.cboWeldModTop.Size = New System.Drawing.Size(70, 26)
        '
        'cboWeldModBot
        '
        Me.cboWeldModBot.Font = New System.Drawing.Font("WeldSymbols", 15.75!)
        Me.cboWeldModBot.Items.AddRange(New Object() {"", "ý", "þ", "ÿ"})
        Me.cboWeldModBot.Location = New System.Drawing.Point(580, 50)
        Me.cboWeldModBot.Name = "cboWeldModBot"
        Me.cboWeldModBot.Size = New System.Drawing.Size(70, 26)
        '
        'txtWeldProcess
        '
        Me.txtWeldProcess.Location = New System.Drawing.Point(470, 226)
        Me.txtWeldProcess.Name = "txtWeldProcess"
        Me.txtWeldProcess.Size = New System.Drawing.Size(100, 26)
        '
        'rbtRightUp
        '
        Me.rbtRightUp.Checked = True
        Me.rbtRightUp.Location = New System.Drawing.Point(680, 12)
        Me.rbtRightUp.Name = "rbtRightUp"
        Me.rbtRightUp.Size = New System.Drawing.Size(140, 24)
        Me.rbtRightUp.Text = "Right Up"
        '
        'rbtRightDown
        '
        Me.rbtRightDown.Location = New System.Drawing.Point(680, 38)
        Me.rbtRightDown.Name = "rbtRightDown"
        Me.rbtRightDown.Size = New System.Drawing.Size(140, 24)
        Me.rbtRightDown.Text = "Right Down"
        '
        'rbtLeftUp
        '
        Me.rbtLeftUp.Location = New System.Drawing.Point(680, 64)
        Me.rbtLeftUp.Name = "rbtLeftUp"
        Me.rbtLeftUp.Size = New System.Drawing.Size(140, 24)
        Me.rbtLeftUp.Text = "Left Up"
        '
        'rbtLeftDown
        '
        Me.rbtLeftDown.Location = New System.Drawing.Point(680, 90)
        Me.rbtLeftDown.Name = "rbtLeftDown"
        Me.rbtLeftDown.Size = New System.Drawing.Size(140, 24)
        Me.rbtLeftDown.Text = "Left Down"
        '
        'chkNoArrow
        '
        Me.chkNoArrow.Location = New System.Drawing.Point(840, 12)
        Me.chkNoArrow.Name = "chkNoArrow"
        Me.chkNoArrow.Size = New System.Drawing.Size(140, 24)
        Me.chkNoArrow.Text = "No Arrow"
        '
        'chkWeldAllAround
        '
        Me.chkWeldAllAround.Location = New System.Drawing.Point(840, 38)
        Me.chkWeldAllAround.Name = "chkWeldAllAround"
        Me.chkWeldAllAround.Size = New System.Drawing.Size(140, 24)
        Me.chkWeldAllAround.Text = "All Around"
        '
        'chkWeldFlag
        '
        Me.chkWeldFlag.Location = New System.Drawing.Point(840, 64)
        Me.chkWeldFlag.Name = "chkWeldFlag"
        Me.chkWeldFlag.Size = New System.Drawing.Size(140, 24)
        Me.chkWeldFlag.Text = "Field Weld"
        '
        'btnCreateWeld
        '
        Me.btnCreateWeld.Location = New System.Drawing.Point(12, 262)
        Me.btnCreateWeld.Name = "btnCreateWeld"
        Me.btnCreateWeld.Size = New System.Drawing.Size(140, 32)
        Me.btnCreateWeld.Text = "Create"
        '
        'picWeld
        '
        Me.picWeld.Location = New System.Drawing.Point(12, 302)
        Me.picWeld.Name = "picWeld"
        Me.picWeld.Size = New System.Drawing.Size(1080, 250)
        '
        'FormMain
        '
        Me.ClientSize = New System.Drawing.Size(1120, 720)
        Me.Controls.Add(Me.chkBoxCharacters)
        Me.Controls.Add(Me.rbtCopyCharacters)
        Me.Controls.Add(Me.rbtCopyBitmap)
        Me.Controls.Add(Me.txtFeatureControlFrame)
        Me.Controls.Add(Me.lblFeatureControlFrame)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Y14.5-2018", 9.75!)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormMain"
        Me.Text = "Y14.5 GD&T Feature Control Frame Creator"
        CType(Me.picFeatureControlFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picComp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPerUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSFImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSurfaceFinish, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWeldImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWeld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
