Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.radSelKind = New System.Windows.Forms.RadioButton
        Me.radSelGou = New System.Windows.Forms.RadioButton
        Me.TreeView = New System.Windows.Forms.TreeView
        Me.btnSubpart3 = New System.Windows.Forms.Button
        Me.btnSubpart2 = New System.Windows.Forms.Button
        Me.btnSubpart1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radPicJust = New System.Windows.Forms.RadioButton
        Me.radPicNormal = New System.Windows.Forms.RadioButton
        Me.btnSubpH = New System.Windows.Forms.Button
        Me.btnNoplateSundo = New System.Windows.Forms.Button
        Me.btnNoplateFundo = New System.Windows.Forms.Button
        Me.chkFileNGMsg = New System.Windows.Forms.CheckBox
        Me.btnUnban3 = New System.Windows.Forms.Button
        Me.btnUnban2 = New System.Windows.Forms.Button
        Me.btnUnban1 = New System.Windows.Forms.Button
        Me.btnNoplateSbase = New System.Windows.Forms.Button
        Me.btnIkisakiMaku = New System.Windows.Forms.Button
        Me.btnSyahyo = New System.Windows.Forms.Button
        Me.btnMakerPlate = New System.Windows.Forms.Button
        Me.btnNoplateFbase = New System.Windows.Forms.Button
        Me.btnKumeiFuda = New System.Windows.Forms.Button
        Me.btnSyubetuFuda = New System.Windows.Forms.Button
        Me.btnGousyaFuda = New System.Windows.Forms.Button
        Me.btnHoukoumaku = New System.Windows.Forms.Button
        Me.btnHeadMark = New System.Windows.Forms.Button
        Me.lblBaseName = New System.Windows.Forms.Label
        Me.pnlIkisakiMaku = New System.Windows.Forms.Panel
        Me.numIkisakiMakuW = New System.Windows.Forms.NumericUpDown
        Me.numIkisakiMakuY = New System.Windows.Forms.NumericUpDown
        Me.numIkisakiMakuH = New System.Windows.Forms.NumericUpDown
        Me.numIkisakiMakuX = New System.Windows.Forms.NumericUpDown
        Me.pnlUnban3 = New System.Windows.Forms.Panel
        Me.numUnban3W = New System.Windows.Forms.NumericUpDown
        Me.numUnban3Y = New System.Windows.Forms.NumericUpDown
        Me.numUnban3H = New System.Windows.Forms.NumericUpDown
        Me.numUnban3X = New System.Windows.Forms.NumericUpDown
        Me.pnlSyahyo = New System.Windows.Forms.Panel
        Me.numSyahyoW = New System.Windows.Forms.NumericUpDown
        Me.numSyahyoY = New System.Windows.Forms.NumericUpDown
        Me.numSyahyoH = New System.Windows.Forms.NumericUpDown
        Me.numSyahyoX = New System.Windows.Forms.NumericUpDown
        Me.pnlSyubetuFuda = New System.Windows.Forms.Panel
        Me.numSyubetuFudaW = New System.Windows.Forms.NumericUpDown
        Me.numSyubetuFudaY = New System.Windows.Forms.NumericUpDown
        Me.numSyubetuFudaH = New System.Windows.Forms.NumericUpDown
        Me.numSyubetuFudaX = New System.Windows.Forms.NumericUpDown
        Me.pnlGousyaFuda = New System.Windows.Forms.Panel
        Me.numGousyaFudaW = New System.Windows.Forms.NumericUpDown
        Me.numGousyaFudaY = New System.Windows.Forms.NumericUpDown
        Me.numGousyaFudaH = New System.Windows.Forms.NumericUpDown
        Me.numGousyaFudaX = New System.Windows.Forms.NumericUpDown
        Me.pnlMakerPlate = New System.Windows.Forms.Panel
        Me.numMakerPlateW = New System.Windows.Forms.NumericUpDown
        Me.numMakerPlateY = New System.Windows.Forms.NumericUpDown
        Me.numMakerPlateH = New System.Windows.Forms.NumericUpDown
        Me.numMakerPlateX = New System.Windows.Forms.NumericUpDown
        Me.pnlUnban2 = New System.Windows.Forms.Panel
        Me.numUnban2W = New System.Windows.Forms.NumericUpDown
        Me.numUnban2Y = New System.Windows.Forms.NumericUpDown
        Me.numUnban2H = New System.Windows.Forms.NumericUpDown
        Me.numUnban2X = New System.Windows.Forms.NumericUpDown
        Me.pnlUnban1 = New System.Windows.Forms.Panel
        Me.numUnban1W = New System.Windows.Forms.NumericUpDown
        Me.numUnban1Y = New System.Windows.Forms.NumericUpDown
        Me.numUnban1H = New System.Windows.Forms.NumericUpDown
        Me.numUnban1X = New System.Windows.Forms.NumericUpDown
        Me.pnlNoplateSbase = New System.Windows.Forms.Panel
        Me.numNoplateSbaseW = New System.Windows.Forms.NumericUpDown
        Me.numNoplateSbaseY = New System.Windows.Forms.NumericUpDown
        Me.numNoplateSbaseH = New System.Windows.Forms.NumericUpDown
        Me.numNoplateSbaseX = New System.Windows.Forms.NumericUpDown
        Me.pnlNoplateFbase = New System.Windows.Forms.Panel
        Me.numNoplateFbaseW = New System.Windows.Forms.NumericUpDown
        Me.numNoplateFbaseY = New System.Windows.Forms.NumericUpDown
        Me.numNoplateFbaseH = New System.Windows.Forms.NumericUpDown
        Me.numNoplateFbaseX = New System.Windows.Forms.NumericUpDown
        Me.pnlNoplateS = New System.Windows.Forms.Panel
        Me.numNoplateSW = New System.Windows.Forms.NumericUpDown
        Me.numNoplateSY = New System.Windows.Forms.NumericUpDown
        Me.numNoplateSH = New System.Windows.Forms.NumericUpDown
        Me.numNoplateSX = New System.Windows.Forms.NumericUpDown
        Me.pnlHeadMark = New System.Windows.Forms.Panel
        Me.numHeadMarkW = New System.Windows.Forms.NumericUpDown
        Me.numHeadMarkY = New System.Windows.Forms.NumericUpDown
        Me.numHeadMarkH = New System.Windows.Forms.NumericUpDown
        Me.numHeadMarkX = New System.Windows.Forms.NumericUpDown
        Me.pnlKumeiFuda = New System.Windows.Forms.Panel
        Me.numKumeiFudaW = New System.Windows.Forms.NumericUpDown
        Me.numKumeiFudaY = New System.Windows.Forms.NumericUpDown
        Me.numKumeiFudaH = New System.Windows.Forms.NumericUpDown
        Me.numKumeiFudaX = New System.Windows.Forms.NumericUpDown
        Me.pnlNoplateF = New System.Windows.Forms.Panel
        Me.numNoplateFW = New System.Windows.Forms.NumericUpDown
        Me.numNoplateFY = New System.Windows.Forms.NumericUpDown
        Me.numNoplateFH = New System.Windows.Forms.NumericUpDown
        Me.numNoplateFX = New System.Windows.Forms.NumericUpDown
        Me.pnlHoukoumaku = New System.Windows.Forms.Panel
        Me.numHoukouMakuW = New System.Windows.Forms.NumericUpDown
        Me.numHoukouMakuY = New System.Windows.Forms.NumericUpDown
        Me.numHoukouMakuH = New System.Windows.Forms.NumericUpDown
        Me.numHoukouMakuX = New System.Windows.Forms.NumericUpDown
        Me.numNoStringSY = New System.Windows.Forms.NumericUpDown
        Me.numNoStringFY = New System.Windows.Forms.NumericUpDown
        Me.numNoStringSX = New System.Windows.Forms.NumericUpDown
        Me.numNoStringFX = New System.Windows.Forms.NumericUpDown
        Me.btnNoplateSClr = New System.Windows.Forms.Button
        Me.btnNoplateFClr = New System.Windows.Forms.Button
        Me.lblNoplateSbase = New System.Windows.Forms.Label
        Me.picNoplateSbase = New System.Windows.Forms.PictureBox
        Me.picNoplateS = New System.Windows.Forms.PictureBox
        Me.picNoplateF = New System.Windows.Forms.PictureBox
        Me.lblNoplateS = New System.Windows.Forms.Label
        Me.lblNoplateF = New System.Windows.Forms.Label
        Me.picUnban3 = New System.Windows.Forms.PictureBox
        Me.picUnban2 = New System.Windows.Forms.PictureBox
        Me.lblUnban3 = New System.Windows.Forms.Label
        Me.lblUnban2 = New System.Windows.Forms.Label
        Me.picUnban1 = New System.Windows.Forms.PictureBox
        Me.picNoplateFbase = New System.Windows.Forms.PictureBox
        Me.lblNoplateFbase = New System.Windows.Forms.Label
        Me.lblUnban1 = New System.Windows.Forms.Label
        Me.picLink = New System.Windows.Forms.PictureBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnPreview = New System.Windows.Forms.Button
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.picIkisakiMaku = New System.Windows.Forms.PictureBox
        Me.picSyahyo = New System.Windows.Forms.PictureBox
        Me.picKumeiFuda = New System.Windows.Forms.PictureBox
        Me.lblIkisakiMaku = New System.Windows.Forms.Label
        Me.lblSyahyo = New System.Windows.Forms.Label
        Me.lblKumeiFuda = New System.Windows.Forms.Label
        Me.picMakerPlate = New System.Windows.Forms.PictureBox
        Me.lblMakerPlate = New System.Windows.Forms.Label
        Me.lblHeadMark = New System.Windows.Forms.Label
        Me.picHeadMark = New System.Windows.Forms.PictureBox
        Me.lblGousyaFuda = New System.Windows.Forms.Label
        Me.picGousyaFuda = New System.Windows.Forms.PictureBox
        Me.lblSyubetuFuda = New System.Windows.Forms.Label
        Me.picSyubetuFuda = New System.Windows.Forms.PictureBox
        Me.lblHoukoumaku = New System.Windows.Forms.Label
        Me.picHoukouMaku = New System.Windows.Forms.PictureBox
        Me.btnClrCopy = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.picSampleFile = New System.Windows.Forms.PictureBox
        Me.picBaseFile = New System.Windows.Forms.PictureBox
        Me.lblBaseFile = New System.Windows.Forms.Label
        Me.grpSize = New System.Windows.Forms.GroupBox
        Me.radSize512 = New System.Windows.Forms.RadioButton
        Me.radSize256 = New System.Windows.Forms.RadioButton
        Me.radSize128 = New System.Windows.Forms.RadioButton
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolsMsg = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuMain = New System.Windows.Forms.MenuStrip
        Me.MenusFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusFileNew = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.MenusFilePreview = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusFileNsave = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MenusFileEnd = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusTool = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusToolCastamu = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusToolGetNewPoint = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusHelpfoxhelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusHelpSetumei = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MenusHelpNews = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusHelpVerinfo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlIkisakiMaku.SuspendLayout()
        CType(Me.numIkisakiMakuW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIkisakiMakuY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIkisakiMakuH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIkisakiMakuX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUnban3.SuspendLayout()
        CType(Me.numUnban3W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban3Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban3H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban3X, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSyahyo.SuspendLayout()
        CType(Me.numSyahyoW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSyahyoY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSyahyoH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSyahyoX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSyubetuFuda.SuspendLayout()
        CType(Me.numSyubetuFudaW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSyubetuFudaY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSyubetuFudaH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSyubetuFudaX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGousyaFuda.SuspendLayout()
        CType(Me.numGousyaFudaW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGousyaFudaY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGousyaFudaH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGousyaFudaX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMakerPlate.SuspendLayout()
        CType(Me.numMakerPlateW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMakerPlateY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMakerPlateH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMakerPlateX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUnban2.SuspendLayout()
        CType(Me.numUnban2W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban2Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban2H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban2X, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUnban1.SuspendLayout()
        CType(Me.numUnban1W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban1Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban1H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUnban1X, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNoplateSbase.SuspendLayout()
        CType(Me.numNoplateSbaseW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateSbaseY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateSbaseH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateSbaseX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNoplateFbase.SuspendLayout()
        CType(Me.numNoplateFbaseW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateFbaseY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateFbaseH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateFbaseX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNoplateS.SuspendLayout()
        CType(Me.numNoplateSW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateSY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateSH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateSX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeadMark.SuspendLayout()
        CType(Me.numHeadMarkW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeadMarkY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeadMarkH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeadMarkX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKumeiFuda.SuspendLayout()
        CType(Me.numKumeiFudaW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKumeiFudaY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKumeiFudaH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKumeiFudaX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNoplateF.SuspendLayout()
        CType(Me.numNoplateFW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateFY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateFH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoplateFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHoukoumaku.SuspendLayout()
        CType(Me.numHoukouMakuW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHoukouMakuY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHoukouMakuH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHoukouMakuX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoStringSY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoStringFY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoStringSX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoStringFX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNoplateSbase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNoplateS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNoplateF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUnban3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUnban2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUnban1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNoplateFbase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIkisakiMaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSyahyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKumeiFuda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMakerPlate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeadMark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGousyaFuda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSyubetuFuda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHoukouMaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSampleFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBaseFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSize.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.MenuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 27)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnSubpart3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnSubpart2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnSubpart1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnSubpH)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNoplateSundo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNoplateFundo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkFileNGMsg)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnUnban3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnUnban2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnUnban1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNoplateSbase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnIkisakiMaku)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnSyahyo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnMakerPlate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNoplateFbase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnKumeiFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnSyubetuFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnGousyaFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnHoukoumaku)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnHeadMark)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblBaseName)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlIkisakiMaku)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlUnban3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlSyahyo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlSyubetuFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlGousyaFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlMakerPlate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlUnban2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlUnban1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlNoplateSbase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlNoplateFbase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlNoplateS)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlHeadMark)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlKumeiFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlNoplateF)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlHoukoumaku)
        Me.SplitContainer1.Panel2.Controls.Add(Me.numNoStringSY)
        Me.SplitContainer1.Panel2.Controls.Add(Me.numNoStringFY)
        Me.SplitContainer1.Panel2.Controls.Add(Me.numNoStringSX)
        Me.SplitContainer1.Panel2.Controls.Add(Me.numNoStringFX)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNoplateSClr)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNoplateFClr)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblNoplateSbase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picNoplateSbase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picNoplateS)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picNoplateF)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblNoplateS)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblNoplateF)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picUnban3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picUnban2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblUnban3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblUnban2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picUnban1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picNoplateFbase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblNoplateFbase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblUnban1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picLink)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnSave)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnPreview)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picPreview)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picIkisakiMaku)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picSyahyo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picKumeiFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblIkisakiMaku)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblSyahyo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblKumeiFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picMakerPlate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblMakerPlate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblHeadMark)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picHeadMark)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblGousyaFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picGousyaFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblSyubetuFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picSyubetuFuda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblHoukoumaku)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picHoukouMaku)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnClrCopy)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picSampleFile)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picBaseFile)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblBaseFile)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpSize)
        Me.SplitContainer1.Size = New System.Drawing.Size(939, 634)
        Me.SplitContainer1.SplitterDistance = 245
        Me.SplitContainer1.SplitterIncrement = 5
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(10, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "座標読込"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radSelKind)
        Me.GroupBox2.Controls.Add(Me.radSelGou)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(75, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(158, 39)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "表示選択"
        '
        'radSelKind
        '
        Me.radSelKind.AutoSize = True
        Me.radSelKind.Location = New System.Drawing.Point(75, 17)
        Me.radSelKind.Name = "radSelKind"
        Me.radSelKind.Size = New System.Drawing.Size(74, 16)
        Me.radSelKind.TabIndex = 3
        Me.radSelKind.Text = "カテゴリ別"
        Me.radSelKind.UseVisualStyleBackColor = True
        '
        'radSelGou
        '
        Me.radSelGou.AutoSize = True
        Me.radSelGou.Location = New System.Drawing.Point(7, 17)
        Me.radSelGou.Name = "radSelGou"
        Me.radSelGou.Size = New System.Drawing.Size(62, 16)
        Me.radSelGou.TabIndex = 2
        Me.radSelGou.Text = "収録別"
        Me.radSelGou.UseVisualStyleBackColor = True
        '
        'TreeView
        '
        Me.TreeView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView.Location = New System.Drawing.Point(3, 48)
        Me.TreeView.Name = "TreeView"
        Me.TreeView.Size = New System.Drawing.Size(235, 579)
        Me.TreeView.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.TreeView, "作成する車両を選択")
        '
        'btnSubpart3
        '
        Me.btnSubpart3.Enabled = False
        Me.btnSubpart3.Location = New System.Drawing.Point(639, 578)
        Me.btnSubpart3.Name = "btnSubpart3"
        Me.btnSubpart3.Size = New System.Drawing.Size(42, 23)
        Me.btnSubpart3.TabIndex = 100
        Me.btnSubpart3.TabStop = False
        Me.btnSubpart3.Text = "編集"
        Me.btnSubpart3.UseVisualStyleBackColor = True
        '
        'btnSubpart2
        '
        Me.btnSubpart2.Enabled = False
        Me.btnSubpart2.Location = New System.Drawing.Point(640, 471)
        Me.btnSubpart2.Name = "btnSubpart2"
        Me.btnSubpart2.Size = New System.Drawing.Size(42, 23)
        Me.btnSubpart2.TabIndex = 99
        Me.btnSubpart2.TabStop = False
        Me.btnSubpart2.Text = "編集"
        Me.btnSubpart2.UseVisualStyleBackColor = True
        '
        'btnSubpart1
        '
        Me.btnSubpart1.Enabled = False
        Me.btnSubpart1.Location = New System.Drawing.Point(640, 364)
        Me.btnSubpart1.Name = "btnSubpart1"
        Me.btnSubpart1.Size = New System.Drawing.Size(42, 23)
        Me.btnSubpart1.TabIndex = 98
        Me.btnSubpart1.TabStop = False
        Me.btnSubpart1.Text = "編集"
        Me.btnSubpart1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radPicJust)
        Me.GroupBox1.Controls.Add(Me.radPicNormal)
        Me.GroupBox1.Location = New System.Drawing.Point(155, 599)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 33)
        Me.GroupBox1.TabIndex = 97
        Me.GroupBox1.TabStop = False
        '
        'radPicJust
        '
        Me.radPicJust.AutoSize = True
        Me.radPicJust.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radPicJust.ForeColor = System.Drawing.Color.Black
        Me.radPicJust.Location = New System.Drawing.Point(53, 11)
        Me.radPicJust.Name = "radPicJust"
        Me.radPicJust.Size = New System.Drawing.Size(50, 16)
        Me.radPicJust.TabIndex = 1
        Me.radPicJust.TabStop = True
        Me.radPicJust.Text = "Just"
        Me.radPicJust.UseVisualStyleBackColor = True
        '
        'radPicNormal
        '
        Me.radPicNormal.AutoSize = True
        Me.radPicNormal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radPicNormal.Location = New System.Drawing.Point(6, 11)
        Me.radPicNormal.Name = "radPicNormal"
        Me.radPicNormal.Size = New System.Drawing.Size(49, 16)
        Me.radPicNormal.TabIndex = 0
        Me.radPicNormal.TabStop = True
        Me.radPicNormal.Text = "原寸"
        Me.radPicNormal.UseVisualStyleBackColor = True
        '
        'btnSubpH
        '
        Me.btnSubpH.Location = New System.Drawing.Point(577, 605)
        Me.btnSubpH.Name = "btnSubpH"
        Me.btnSubpH.Size = New System.Drawing.Size(105, 26)
        Me.btnSubpH.TabIndex = 95
        Me.btnSubpH.TabStop = False
        Me.btnSubpH.Text = "番号作成画面へ"
        Me.btnSubpH.UseVisualStyleBackColor = True
        '
        'btnNoplateSundo
        '
        Me.btnNoplateSundo.Enabled = False
        Me.btnNoplateSundo.Location = New System.Drawing.Point(617, 148)
        Me.btnNoplateSundo.Name = "btnNoplateSundo"
        Me.btnNoplateSundo.Size = New System.Drawing.Size(62, 25)
        Me.btnNoplateSundo.TabIndex = 94
        Me.btnNoplateSundo.TabStop = False
        Me.btnNoplateSundo.Text = "１つ戻す"
        Me.ToolTip.SetToolTip(Me.btnNoplateSundo, "初回を除くドロップ直後の１回だけ有効です(^^")
        Me.btnNoplateSundo.UseVisualStyleBackColor = True
        '
        'btnNoplateFundo
        '
        Me.btnNoplateFundo.Enabled = False
        Me.btnNoplateFundo.Location = New System.Drawing.Point(436, 148)
        Me.btnNoplateFundo.Name = "btnNoplateFundo"
        Me.btnNoplateFundo.Size = New System.Drawing.Size(62, 25)
        Me.btnNoplateFundo.TabIndex = 93
        Me.btnNoplateFundo.TabStop = False
        Me.btnNoplateFundo.Text = "１つ戻す"
        Me.ToolTip.SetToolTip(Me.btnNoplateFundo, "初回を除くドロップ直後の１回だけ有効です(^^")
        Me.btnNoplateFundo.UseVisualStyleBackColor = True
        '
        'chkFileNGMsg
        '
        Me.chkFileNGMsg.AutoSize = True
        Me.chkFileNGMsg.Location = New System.Drawing.Point(367, 611)
        Me.chkFileNGMsg.Name = "chkFileNGMsg"
        Me.chkFileNGMsg.Size = New System.Drawing.Size(201, 16)
        Me.chkFileNGMsg.TabIndex = 92
        Me.chkFileNGMsg.TabStop = False
        Me.chkFileNGMsg.Text = "ﾍﾞｰｽﾌｧｲﾙが無い時自動ダウンロード"
        Me.chkFileNGMsg.UseVisualStyleBackColor = True
        '
        'btnUnban3
        '
        Me.btnUnban3.Enabled = False
        Me.btnUnban3.Location = New System.Drawing.Point(640, 549)
        Me.btnUnban3.Name = "btnUnban3"
        Me.btnUnban3.Size = New System.Drawing.Size(42, 23)
        Me.btnUnban3.TabIndex = 91
        Me.btnUnban3.TabStop = False
        Me.btnUnban3.Text = "消去"
        Me.btnUnban3.UseVisualStyleBackColor = True
        '
        'btnUnban2
        '
        Me.btnUnban2.Enabled = False
        Me.btnUnban2.Location = New System.Drawing.Point(640, 442)
        Me.btnUnban2.Name = "btnUnban2"
        Me.btnUnban2.Size = New System.Drawing.Size(42, 23)
        Me.btnUnban2.TabIndex = 90
        Me.btnUnban2.TabStop = False
        Me.btnUnban2.Text = "消去"
        Me.btnUnban2.UseVisualStyleBackColor = True
        '
        'btnUnban1
        '
        Me.btnUnban1.Enabled = False
        Me.btnUnban1.Location = New System.Drawing.Point(640, 335)
        Me.btnUnban1.Name = "btnUnban1"
        Me.btnUnban1.Size = New System.Drawing.Size(42, 23)
        Me.btnUnban1.TabIndex = 89
        Me.btnUnban1.TabStop = False
        Me.btnUnban1.Text = "消去"
        Me.btnUnban1.UseVisualStyleBackColor = True
        '
        'btnNoplateSbase
        '
        Me.btnNoplateSbase.Enabled = False
        Me.btnNoplateSbase.Location = New System.Drawing.Point(640, 228)
        Me.btnNoplateSbase.Name = "btnNoplateSbase"
        Me.btnNoplateSbase.Size = New System.Drawing.Size(42, 34)
        Me.btnNoplateSbase.TabIndex = 88
        Me.btnNoplateSbase.TabStop = False
        Me.btnNoplateSbase.Text = "消去"
        Me.btnNoplateSbase.UseVisualStyleBackColor = True
        '
        'btnIkisakiMaku
        '
        Me.btnIkisakiMaku.Enabled = False
        Me.btnIkisakiMaku.Location = New System.Drawing.Point(459, 549)
        Me.btnIkisakiMaku.Name = "btnIkisakiMaku"
        Me.btnIkisakiMaku.Size = New System.Drawing.Size(42, 34)
        Me.btnIkisakiMaku.TabIndex = 87
        Me.btnIkisakiMaku.TabStop = False
        Me.btnIkisakiMaku.Text = "消去"
        Me.btnIkisakiMaku.UseVisualStyleBackColor = True
        '
        'btnSyahyo
        '
        Me.btnSyahyo.Enabled = False
        Me.btnSyahyo.Location = New System.Drawing.Point(459, 442)
        Me.btnSyahyo.Name = "btnSyahyo"
        Me.btnSyahyo.Size = New System.Drawing.Size(42, 34)
        Me.btnSyahyo.TabIndex = 86
        Me.btnSyahyo.TabStop = False
        Me.btnSyahyo.Text = "消去"
        Me.btnSyahyo.UseVisualStyleBackColor = True
        '
        'btnMakerPlate
        '
        Me.btnMakerPlate.Enabled = False
        Me.btnMakerPlate.Location = New System.Drawing.Point(459, 335)
        Me.btnMakerPlate.Name = "btnMakerPlate"
        Me.btnMakerPlate.Size = New System.Drawing.Size(42, 34)
        Me.btnMakerPlate.TabIndex = 85
        Me.btnMakerPlate.TabStop = False
        Me.btnMakerPlate.Text = "消去"
        Me.btnMakerPlate.UseVisualStyleBackColor = True
        '
        'btnNoplateFbase
        '
        Me.btnNoplateFbase.Enabled = False
        Me.btnNoplateFbase.Location = New System.Drawing.Point(459, 228)
        Me.btnNoplateFbase.Name = "btnNoplateFbase"
        Me.btnNoplateFbase.Size = New System.Drawing.Size(42, 34)
        Me.btnNoplateFbase.TabIndex = 84
        Me.btnNoplateFbase.TabStop = False
        Me.btnNoplateFbase.Text = "消去"
        Me.btnNoplateFbase.UseVisualStyleBackColor = True
        '
        'btnKumeiFuda
        '
        Me.btnKumeiFuda.Enabled = False
        Me.btnKumeiFuda.Location = New System.Drawing.Point(278, 549)
        Me.btnKumeiFuda.Name = "btnKumeiFuda"
        Me.btnKumeiFuda.Size = New System.Drawing.Size(42, 34)
        Me.btnKumeiFuda.TabIndex = 83
        Me.btnKumeiFuda.TabStop = False
        Me.btnKumeiFuda.Text = "消去"
        Me.btnKumeiFuda.UseVisualStyleBackColor = True
        '
        'btnSyubetuFuda
        '
        Me.btnSyubetuFuda.Enabled = False
        Me.btnSyubetuFuda.Location = New System.Drawing.Point(278, 442)
        Me.btnSyubetuFuda.Name = "btnSyubetuFuda"
        Me.btnSyubetuFuda.Size = New System.Drawing.Size(42, 34)
        Me.btnSyubetuFuda.TabIndex = 82
        Me.btnSyubetuFuda.TabStop = False
        Me.btnSyubetuFuda.Text = "消去"
        Me.btnSyubetuFuda.UseVisualStyleBackColor = True
        '
        'btnGousyaFuda
        '
        Me.btnGousyaFuda.Enabled = False
        Me.btnGousyaFuda.Location = New System.Drawing.Point(278, 335)
        Me.btnGousyaFuda.Name = "btnGousyaFuda"
        Me.btnGousyaFuda.Size = New System.Drawing.Size(42, 34)
        Me.btnGousyaFuda.TabIndex = 81
        Me.btnGousyaFuda.TabStop = False
        Me.btnGousyaFuda.Text = "消去"
        Me.btnGousyaFuda.UseVisualStyleBackColor = True
        '
        'btnHoukoumaku
        '
        Me.btnHoukoumaku.Enabled = False
        Me.btnHoukoumaku.Location = New System.Drawing.Point(278, 228)
        Me.btnHoukoumaku.Name = "btnHoukoumaku"
        Me.btnHoukoumaku.Size = New System.Drawing.Size(42, 34)
        Me.btnHoukoumaku.TabIndex = 80
        Me.btnHoukoumaku.TabStop = False
        Me.btnHoukoumaku.Text = "消去"
        Me.btnHoukoumaku.UseVisualStyleBackColor = True
        '
        'btnHeadMark
        '
        Me.btnHeadMark.Enabled = False
        Me.btnHeadMark.Location = New System.Drawing.Point(278, 95)
        Me.btnHeadMark.Name = "btnHeadMark"
        Me.btnHeadMark.Size = New System.Drawing.Size(42, 34)
        Me.btnHeadMark.TabIndex = 79
        Me.btnHeadMark.TabStop = False
        Me.btnHeadMark.Text = "消去"
        Me.btnHeadMark.UseVisualStyleBackColor = True
        '
        'lblBaseName
        '
        Me.lblBaseName.AllowDrop = True
        Me.lblBaseName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBaseName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBaseName.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBaseName.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblBaseName.Location = New System.Drawing.Point(224, 5)
        Me.lblBaseName.Name = "lblBaseName"
        Me.lblBaseName.Size = New System.Drawing.Size(272, 30)
        Me.lblBaseName.TabIndex = 78
        Me.lblBaseName.Text = "ツリー表示から車両を選択して下さい。"
        Me.lblBaseName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlIkisakiMaku
        '
        Me.pnlIkisakiMaku.Controls.Add(Me.numIkisakiMakuW)
        Me.pnlIkisakiMaku.Controls.Add(Me.numIkisakiMakuY)
        Me.pnlIkisakiMaku.Controls.Add(Me.numIkisakiMakuH)
        Me.pnlIkisakiMaku.Controls.Add(Me.numIkisakiMakuX)
        Me.pnlIkisakiMaku.Location = New System.Drawing.Point(326, 523)
        Me.pnlIkisakiMaku.Name = "pnlIkisakiMaku"
        Me.pnlIkisakiMaku.Size = New System.Drawing.Size(177, 23)
        Me.pnlIkisakiMaku.TabIndex = 17
        '
        'numIkisakiMakuW
        '
        Me.numIkisakiMakuW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numIkisakiMakuW.Location = New System.Drawing.Point(87, 0)
        Me.numIkisakiMakuW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numIkisakiMakuW.Name = "numIkisakiMakuW"
        Me.numIkisakiMakuW.Size = New System.Drawing.Size(42, 19)
        Me.numIkisakiMakuW.TabIndex = 2
        '
        'numIkisakiMakuY
        '
        Me.numIkisakiMakuY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numIkisakiMakuY.Location = New System.Drawing.Point(44, 0)
        Me.numIkisakiMakuY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numIkisakiMakuY.Name = "numIkisakiMakuY"
        Me.numIkisakiMakuY.Size = New System.Drawing.Size(42, 19)
        Me.numIkisakiMakuY.TabIndex = 1
        '
        'numIkisakiMakuH
        '
        Me.numIkisakiMakuH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numIkisakiMakuH.Location = New System.Drawing.Point(131, 0)
        Me.numIkisakiMakuH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numIkisakiMakuH.Name = "numIkisakiMakuH"
        Me.numIkisakiMakuH.Size = New System.Drawing.Size(42, 19)
        Me.numIkisakiMakuH.TabIndex = 3
        '
        'numIkisakiMakuX
        '
        Me.numIkisakiMakuX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numIkisakiMakuX.Location = New System.Drawing.Point(1, 0)
        Me.numIkisakiMakuX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numIkisakiMakuX.Name = "numIkisakiMakuX"
        Me.numIkisakiMakuX.Size = New System.Drawing.Size(42, 19)
        Me.numIkisakiMakuX.TabIndex = 0
        '
        'pnlUnban3
        '
        Me.pnlUnban3.Controls.Add(Me.numUnban3W)
        Me.pnlUnban3.Controls.Add(Me.numUnban3Y)
        Me.pnlUnban3.Controls.Add(Me.numUnban3H)
        Me.pnlUnban3.Controls.Add(Me.numUnban3X)
        Me.pnlUnban3.Location = New System.Drawing.Point(504, 523)
        Me.pnlUnban3.Name = "pnlUnban3"
        Me.pnlUnban3.Size = New System.Drawing.Size(177, 23)
        Me.pnlUnban3.TabIndex = 18
        '
        'numUnban3W
        '
        Me.numUnban3W.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban3W.Location = New System.Drawing.Point(87, 0)
        Me.numUnban3W.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numUnban3W.Name = "numUnban3W"
        Me.numUnban3W.Size = New System.Drawing.Size(42, 19)
        Me.numUnban3W.TabIndex = 2
        '
        'numUnban3Y
        '
        Me.numUnban3Y.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban3Y.Location = New System.Drawing.Point(44, 0)
        Me.numUnban3Y.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numUnban3Y.Name = "numUnban3Y"
        Me.numUnban3Y.Size = New System.Drawing.Size(42, 19)
        Me.numUnban3Y.TabIndex = 1
        '
        'numUnban3H
        '
        Me.numUnban3H.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban3H.Location = New System.Drawing.Point(131, 0)
        Me.numUnban3H.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numUnban3H.Name = "numUnban3H"
        Me.numUnban3H.Size = New System.Drawing.Size(42, 19)
        Me.numUnban3H.TabIndex = 3
        '
        'numUnban3X
        '
        Me.numUnban3X.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban3X.Location = New System.Drawing.Point(1, 0)
        Me.numUnban3X.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numUnban3X.Name = "numUnban3X"
        Me.numUnban3X.Size = New System.Drawing.Size(42, 19)
        Me.numUnban3X.TabIndex = 0
        '
        'pnlSyahyo
        '
        Me.pnlSyahyo.Controls.Add(Me.numSyahyoW)
        Me.pnlSyahyo.Controls.Add(Me.numSyahyoY)
        Me.pnlSyahyo.Controls.Add(Me.numSyahyoH)
        Me.pnlSyahyo.Controls.Add(Me.numSyahyoX)
        Me.pnlSyahyo.Location = New System.Drawing.Point(326, 416)
        Me.pnlSyahyo.Name = "pnlSyahyo"
        Me.pnlSyahyo.Size = New System.Drawing.Size(177, 23)
        Me.pnlSyahyo.TabIndex = 14
        '
        'numSyahyoW
        '
        Me.numSyahyoW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numSyahyoW.Location = New System.Drawing.Point(87, 0)
        Me.numSyahyoW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numSyahyoW.Name = "numSyahyoW"
        Me.numSyahyoW.Size = New System.Drawing.Size(42, 19)
        Me.numSyahyoW.TabIndex = 2
        '
        'numSyahyoY
        '
        Me.numSyahyoY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numSyahyoY.Location = New System.Drawing.Point(44, 0)
        Me.numSyahyoY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numSyahyoY.Name = "numSyahyoY"
        Me.numSyahyoY.Size = New System.Drawing.Size(42, 19)
        Me.numSyahyoY.TabIndex = 1
        '
        'numSyahyoH
        '
        Me.numSyahyoH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numSyahyoH.Location = New System.Drawing.Point(131, 0)
        Me.numSyahyoH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numSyahyoH.Name = "numSyahyoH"
        Me.numSyahyoH.Size = New System.Drawing.Size(42, 19)
        Me.numSyahyoH.TabIndex = 3
        '
        'numSyahyoX
        '
        Me.numSyahyoX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numSyahyoX.Location = New System.Drawing.Point(1, 0)
        Me.numSyahyoX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numSyahyoX.Name = "numSyahyoX"
        Me.numSyahyoX.Size = New System.Drawing.Size(42, 19)
        Me.numSyahyoX.TabIndex = 0
        '
        'pnlSyubetuFuda
        '
        Me.pnlSyubetuFuda.Controls.Add(Me.numSyubetuFudaW)
        Me.pnlSyubetuFuda.Controls.Add(Me.numSyubetuFudaY)
        Me.pnlSyubetuFuda.Controls.Add(Me.numSyubetuFudaH)
        Me.pnlSyubetuFuda.Controls.Add(Me.numSyubetuFudaX)
        Me.pnlSyubetuFuda.Location = New System.Drawing.Point(142, 416)
        Me.pnlSyubetuFuda.Name = "pnlSyubetuFuda"
        Me.pnlSyubetuFuda.Size = New System.Drawing.Size(177, 23)
        Me.pnlSyubetuFuda.TabIndex = 13
        '
        'numSyubetuFudaW
        '
        Me.numSyubetuFudaW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numSyubetuFudaW.Location = New System.Drawing.Point(87, 0)
        Me.numSyubetuFudaW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numSyubetuFudaW.Name = "numSyubetuFudaW"
        Me.numSyubetuFudaW.Size = New System.Drawing.Size(42, 19)
        Me.numSyubetuFudaW.TabIndex = 2
        '
        'numSyubetuFudaY
        '
        Me.numSyubetuFudaY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numSyubetuFudaY.Location = New System.Drawing.Point(44, 0)
        Me.numSyubetuFudaY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numSyubetuFudaY.Name = "numSyubetuFudaY"
        Me.numSyubetuFudaY.Size = New System.Drawing.Size(42, 19)
        Me.numSyubetuFudaY.TabIndex = 1
        '
        'numSyubetuFudaH
        '
        Me.numSyubetuFudaH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numSyubetuFudaH.Location = New System.Drawing.Point(131, 0)
        Me.numSyubetuFudaH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numSyubetuFudaH.Name = "numSyubetuFudaH"
        Me.numSyubetuFudaH.Size = New System.Drawing.Size(42, 19)
        Me.numSyubetuFudaH.TabIndex = 3
        '
        'numSyubetuFudaX
        '
        Me.numSyubetuFudaX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numSyubetuFudaX.Location = New System.Drawing.Point(1, 0)
        Me.numSyubetuFudaX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numSyubetuFudaX.Name = "numSyubetuFudaX"
        Me.numSyubetuFudaX.Size = New System.Drawing.Size(42, 19)
        Me.numSyubetuFudaX.TabIndex = 0
        '
        'pnlGousyaFuda
        '
        Me.pnlGousyaFuda.Controls.Add(Me.numGousyaFudaW)
        Me.pnlGousyaFuda.Controls.Add(Me.numGousyaFudaY)
        Me.pnlGousyaFuda.Controls.Add(Me.numGousyaFudaH)
        Me.pnlGousyaFuda.Controls.Add(Me.numGousyaFudaX)
        Me.pnlGousyaFuda.Location = New System.Drawing.Point(142, 309)
        Me.pnlGousyaFuda.Name = "pnlGousyaFuda"
        Me.pnlGousyaFuda.Size = New System.Drawing.Size(177, 23)
        Me.pnlGousyaFuda.TabIndex = 10
        '
        'numGousyaFudaW
        '
        Me.numGousyaFudaW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numGousyaFudaW.Location = New System.Drawing.Point(87, 0)
        Me.numGousyaFudaW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numGousyaFudaW.Name = "numGousyaFudaW"
        Me.numGousyaFudaW.Size = New System.Drawing.Size(42, 19)
        Me.numGousyaFudaW.TabIndex = 2
        '
        'numGousyaFudaY
        '
        Me.numGousyaFudaY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numGousyaFudaY.Location = New System.Drawing.Point(44, 0)
        Me.numGousyaFudaY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numGousyaFudaY.Name = "numGousyaFudaY"
        Me.numGousyaFudaY.Size = New System.Drawing.Size(42, 19)
        Me.numGousyaFudaY.TabIndex = 1
        '
        'numGousyaFudaH
        '
        Me.numGousyaFudaH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numGousyaFudaH.Location = New System.Drawing.Point(131, 0)
        Me.numGousyaFudaH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numGousyaFudaH.Name = "numGousyaFudaH"
        Me.numGousyaFudaH.Size = New System.Drawing.Size(42, 19)
        Me.numGousyaFudaH.TabIndex = 3
        '
        'numGousyaFudaX
        '
        Me.numGousyaFudaX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numGousyaFudaX.Location = New System.Drawing.Point(1, 0)
        Me.numGousyaFudaX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numGousyaFudaX.Name = "numGousyaFudaX"
        Me.numGousyaFudaX.Size = New System.Drawing.Size(42, 19)
        Me.numGousyaFudaX.TabIndex = 0
        '
        'pnlMakerPlate
        '
        Me.pnlMakerPlate.Controls.Add(Me.numMakerPlateW)
        Me.pnlMakerPlate.Controls.Add(Me.numMakerPlateY)
        Me.pnlMakerPlate.Controls.Add(Me.numMakerPlateH)
        Me.pnlMakerPlate.Controls.Add(Me.numMakerPlateX)
        Me.pnlMakerPlate.Location = New System.Drawing.Point(323, 309)
        Me.pnlMakerPlate.Name = "pnlMakerPlate"
        Me.pnlMakerPlate.Size = New System.Drawing.Size(177, 23)
        Me.pnlMakerPlate.TabIndex = 11
        '
        'numMakerPlateW
        '
        Me.numMakerPlateW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numMakerPlateW.Location = New System.Drawing.Point(87, 0)
        Me.numMakerPlateW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numMakerPlateW.Name = "numMakerPlateW"
        Me.numMakerPlateW.Size = New System.Drawing.Size(42, 19)
        Me.numMakerPlateW.TabIndex = 2
        '
        'numMakerPlateY
        '
        Me.numMakerPlateY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numMakerPlateY.Location = New System.Drawing.Point(44, 0)
        Me.numMakerPlateY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numMakerPlateY.Name = "numMakerPlateY"
        Me.numMakerPlateY.Size = New System.Drawing.Size(42, 19)
        Me.numMakerPlateY.TabIndex = 1
        '
        'numMakerPlateH
        '
        Me.numMakerPlateH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numMakerPlateH.Location = New System.Drawing.Point(131, 0)
        Me.numMakerPlateH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numMakerPlateH.Name = "numMakerPlateH"
        Me.numMakerPlateH.Size = New System.Drawing.Size(42, 19)
        Me.numMakerPlateH.TabIndex = 3
        '
        'numMakerPlateX
        '
        Me.numMakerPlateX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numMakerPlateX.Location = New System.Drawing.Point(1, 0)
        Me.numMakerPlateX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numMakerPlateX.Name = "numMakerPlateX"
        Me.numMakerPlateX.Size = New System.Drawing.Size(42, 19)
        Me.numMakerPlateX.TabIndex = 0
        '
        'pnlUnban2
        '
        Me.pnlUnban2.Controls.Add(Me.numUnban2W)
        Me.pnlUnban2.Controls.Add(Me.numUnban2Y)
        Me.pnlUnban2.Controls.Add(Me.numUnban2H)
        Me.pnlUnban2.Controls.Add(Me.numUnban2X)
        Me.pnlUnban2.Location = New System.Drawing.Point(504, 416)
        Me.pnlUnban2.Name = "pnlUnban2"
        Me.pnlUnban2.Size = New System.Drawing.Size(177, 23)
        Me.pnlUnban2.TabIndex = 15
        '
        'numUnban2W
        '
        Me.numUnban2W.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban2W.Location = New System.Drawing.Point(87, 0)
        Me.numUnban2W.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numUnban2W.Name = "numUnban2W"
        Me.numUnban2W.Size = New System.Drawing.Size(42, 19)
        Me.numUnban2W.TabIndex = 2
        '
        'numUnban2Y
        '
        Me.numUnban2Y.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban2Y.Location = New System.Drawing.Point(44, 0)
        Me.numUnban2Y.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numUnban2Y.Name = "numUnban2Y"
        Me.numUnban2Y.Size = New System.Drawing.Size(42, 19)
        Me.numUnban2Y.TabIndex = 1
        '
        'numUnban2H
        '
        Me.numUnban2H.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban2H.Location = New System.Drawing.Point(131, 0)
        Me.numUnban2H.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numUnban2H.Name = "numUnban2H"
        Me.numUnban2H.Size = New System.Drawing.Size(42, 19)
        Me.numUnban2H.TabIndex = 3
        '
        'numUnban2X
        '
        Me.numUnban2X.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban2X.Location = New System.Drawing.Point(1, 0)
        Me.numUnban2X.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numUnban2X.Name = "numUnban2X"
        Me.numUnban2X.Size = New System.Drawing.Size(42, 19)
        Me.numUnban2X.TabIndex = 0
        '
        'pnlUnban1
        '
        Me.pnlUnban1.Controls.Add(Me.numUnban1W)
        Me.pnlUnban1.Controls.Add(Me.numUnban1Y)
        Me.pnlUnban1.Controls.Add(Me.numUnban1H)
        Me.pnlUnban1.Controls.Add(Me.numUnban1X)
        Me.pnlUnban1.Location = New System.Drawing.Point(504, 309)
        Me.pnlUnban1.Name = "pnlUnban1"
        Me.pnlUnban1.Size = New System.Drawing.Size(177, 23)
        Me.pnlUnban1.TabIndex = 12
        '
        'numUnban1W
        '
        Me.numUnban1W.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban1W.Location = New System.Drawing.Point(87, 0)
        Me.numUnban1W.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numUnban1W.Name = "numUnban1W"
        Me.numUnban1W.Size = New System.Drawing.Size(42, 19)
        Me.numUnban1W.TabIndex = 2
        '
        'numUnban1Y
        '
        Me.numUnban1Y.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban1Y.Location = New System.Drawing.Point(44, 0)
        Me.numUnban1Y.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numUnban1Y.Name = "numUnban1Y"
        Me.numUnban1Y.Size = New System.Drawing.Size(42, 19)
        Me.numUnban1Y.TabIndex = 1
        '
        'numUnban1H
        '
        Me.numUnban1H.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban1H.Location = New System.Drawing.Point(131, 0)
        Me.numUnban1H.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numUnban1H.Name = "numUnban1H"
        Me.numUnban1H.Size = New System.Drawing.Size(42, 19)
        Me.numUnban1H.TabIndex = 3
        '
        'numUnban1X
        '
        Me.numUnban1X.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numUnban1X.Location = New System.Drawing.Point(1, 0)
        Me.numUnban1X.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numUnban1X.Name = "numUnban1X"
        Me.numUnban1X.Size = New System.Drawing.Size(42, 19)
        Me.numUnban1X.TabIndex = 0
        '
        'pnlNoplateSbase
        '
        Me.pnlNoplateSbase.Controls.Add(Me.numNoplateSbaseW)
        Me.pnlNoplateSbase.Controls.Add(Me.numNoplateSbaseY)
        Me.pnlNoplateSbase.Controls.Add(Me.numNoplateSbaseH)
        Me.pnlNoplateSbase.Controls.Add(Me.numNoplateSbaseX)
        Me.pnlNoplateSbase.Location = New System.Drawing.Point(504, 202)
        Me.pnlNoplateSbase.Name = "pnlNoplateSbase"
        Me.pnlNoplateSbase.Size = New System.Drawing.Size(177, 23)
        Me.pnlNoplateSbase.TabIndex = 9
        '
        'numNoplateSbaseW
        '
        Me.numNoplateSbaseW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateSbaseW.Location = New System.Drawing.Point(87, 0)
        Me.numNoplateSbaseW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoplateSbaseW.Name = "numNoplateSbaseW"
        Me.numNoplateSbaseW.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateSbaseW.TabIndex = 2
        '
        'numNoplateSbaseY
        '
        Me.numNoplateSbaseY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateSbaseY.Location = New System.Drawing.Point(44, 0)
        Me.numNoplateSbaseY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numNoplateSbaseY.Name = "numNoplateSbaseY"
        Me.numNoplateSbaseY.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateSbaseY.TabIndex = 1
        '
        'numNoplateSbaseH
        '
        Me.numNoplateSbaseH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateSbaseH.Location = New System.Drawing.Point(131, 0)
        Me.numNoplateSbaseH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoplateSbaseH.Name = "numNoplateSbaseH"
        Me.numNoplateSbaseH.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateSbaseH.TabIndex = 3
        '
        'numNoplateSbaseX
        '
        Me.numNoplateSbaseX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateSbaseX.Location = New System.Drawing.Point(1, 0)
        Me.numNoplateSbaseX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numNoplateSbaseX.Name = "numNoplateSbaseX"
        Me.numNoplateSbaseX.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateSbaseX.TabIndex = 0
        '
        'pnlNoplateFbase
        '
        Me.pnlNoplateFbase.Controls.Add(Me.numNoplateFbaseW)
        Me.pnlNoplateFbase.Controls.Add(Me.numNoplateFbaseY)
        Me.pnlNoplateFbase.Controls.Add(Me.numNoplateFbaseH)
        Me.pnlNoplateFbase.Controls.Add(Me.numNoplateFbaseX)
        Me.pnlNoplateFbase.Location = New System.Drawing.Point(323, 202)
        Me.pnlNoplateFbase.Name = "pnlNoplateFbase"
        Me.pnlNoplateFbase.Size = New System.Drawing.Size(177, 23)
        Me.pnlNoplateFbase.TabIndex = 8
        '
        'numNoplateFbaseW
        '
        Me.numNoplateFbaseW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateFbaseW.Location = New System.Drawing.Point(87, 0)
        Me.numNoplateFbaseW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoplateFbaseW.Name = "numNoplateFbaseW"
        Me.numNoplateFbaseW.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateFbaseW.TabIndex = 2
        '
        'numNoplateFbaseY
        '
        Me.numNoplateFbaseY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateFbaseY.Location = New System.Drawing.Point(44, 0)
        Me.numNoplateFbaseY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numNoplateFbaseY.Name = "numNoplateFbaseY"
        Me.numNoplateFbaseY.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateFbaseY.TabIndex = 1
        '
        'numNoplateFbaseH
        '
        Me.numNoplateFbaseH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateFbaseH.Location = New System.Drawing.Point(131, 0)
        Me.numNoplateFbaseH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoplateFbaseH.Name = "numNoplateFbaseH"
        Me.numNoplateFbaseH.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateFbaseH.TabIndex = 3
        '
        'numNoplateFbaseX
        '
        Me.numNoplateFbaseX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateFbaseX.Location = New System.Drawing.Point(1, 0)
        Me.numNoplateFbaseX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numNoplateFbaseX.Name = "numNoplateFbaseX"
        Me.numNoplateFbaseX.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateFbaseX.TabIndex = 0
        '
        'pnlNoplateS
        '
        Me.pnlNoplateS.Controls.Add(Me.numNoplateSW)
        Me.pnlNoplateS.Controls.Add(Me.numNoplateSY)
        Me.pnlNoplateS.Controls.Add(Me.numNoplateSH)
        Me.pnlNoplateS.Controls.Add(Me.numNoplateSX)
        Me.pnlNoplateS.Location = New System.Drawing.Point(504, 69)
        Me.pnlNoplateS.Name = "pnlNoplateS"
        Me.pnlNoplateS.Size = New System.Drawing.Size(177, 23)
        Me.pnlNoplateS.TabIndex = 4
        '
        'numNoplateSW
        '
        Me.numNoplateSW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateSW.Location = New System.Drawing.Point(87, 0)
        Me.numNoplateSW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoplateSW.Name = "numNoplateSW"
        Me.numNoplateSW.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateSW.TabIndex = 2
        '
        'numNoplateSY
        '
        Me.numNoplateSY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateSY.Location = New System.Drawing.Point(44, 0)
        Me.numNoplateSY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numNoplateSY.Name = "numNoplateSY"
        Me.numNoplateSY.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateSY.TabIndex = 1
        '
        'numNoplateSH
        '
        Me.numNoplateSH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateSH.Location = New System.Drawing.Point(131, 0)
        Me.numNoplateSH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoplateSH.Name = "numNoplateSH"
        Me.numNoplateSH.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateSH.TabIndex = 3
        '
        'numNoplateSX
        '
        Me.numNoplateSX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateSX.Location = New System.Drawing.Point(1, 0)
        Me.numNoplateSX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numNoplateSX.Name = "numNoplateSX"
        Me.numNoplateSX.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateSX.TabIndex = 0
        '
        'pnlHeadMark
        '
        Me.pnlHeadMark.Controls.Add(Me.numHeadMarkW)
        Me.pnlHeadMark.Controls.Add(Me.numHeadMarkY)
        Me.pnlHeadMark.Controls.Add(Me.numHeadMarkH)
        Me.pnlHeadMark.Controls.Add(Me.numHeadMarkX)
        Me.pnlHeadMark.Location = New System.Drawing.Point(142, 69)
        Me.pnlHeadMark.Name = "pnlHeadMark"
        Me.pnlHeadMark.Size = New System.Drawing.Size(177, 23)
        Me.pnlHeadMark.TabIndex = 0
        '
        'numHeadMarkW
        '
        Me.numHeadMarkW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numHeadMarkW.Location = New System.Drawing.Point(87, 0)
        Me.numHeadMarkW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numHeadMarkW.Name = "numHeadMarkW"
        Me.numHeadMarkW.Size = New System.Drawing.Size(42, 19)
        Me.numHeadMarkW.TabIndex = 2
        '
        'numHeadMarkY
        '
        Me.numHeadMarkY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numHeadMarkY.Location = New System.Drawing.Point(44, 0)
        Me.numHeadMarkY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numHeadMarkY.Name = "numHeadMarkY"
        Me.numHeadMarkY.Size = New System.Drawing.Size(42, 19)
        Me.numHeadMarkY.TabIndex = 1
        '
        'numHeadMarkH
        '
        Me.numHeadMarkH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numHeadMarkH.Location = New System.Drawing.Point(131, 0)
        Me.numHeadMarkH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numHeadMarkH.Name = "numHeadMarkH"
        Me.numHeadMarkH.Size = New System.Drawing.Size(42, 19)
        Me.numHeadMarkH.TabIndex = 3
        '
        'numHeadMarkX
        '
        Me.numHeadMarkX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numHeadMarkX.Location = New System.Drawing.Point(1, 0)
        Me.numHeadMarkX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numHeadMarkX.Name = "numHeadMarkX"
        Me.numHeadMarkX.Size = New System.Drawing.Size(42, 19)
        Me.numHeadMarkX.TabIndex = 0
        '
        'pnlKumeiFuda
        '
        Me.pnlKumeiFuda.Controls.Add(Me.numKumeiFudaW)
        Me.pnlKumeiFuda.Controls.Add(Me.numKumeiFudaY)
        Me.pnlKumeiFuda.Controls.Add(Me.numKumeiFudaH)
        Me.pnlKumeiFuda.Controls.Add(Me.numKumeiFudaX)
        Me.pnlKumeiFuda.Location = New System.Drawing.Point(142, 523)
        Me.pnlKumeiFuda.Name = "pnlKumeiFuda"
        Me.pnlKumeiFuda.Size = New System.Drawing.Size(177, 23)
        Me.pnlKumeiFuda.TabIndex = 16
        '
        'numKumeiFudaW
        '
        Me.numKumeiFudaW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numKumeiFudaW.Location = New System.Drawing.Point(87, 0)
        Me.numKumeiFudaW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numKumeiFudaW.Name = "numKumeiFudaW"
        Me.numKumeiFudaW.Size = New System.Drawing.Size(42, 19)
        Me.numKumeiFudaW.TabIndex = 2
        '
        'numKumeiFudaY
        '
        Me.numKumeiFudaY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numKumeiFudaY.Location = New System.Drawing.Point(44, 0)
        Me.numKumeiFudaY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numKumeiFudaY.Name = "numKumeiFudaY"
        Me.numKumeiFudaY.Size = New System.Drawing.Size(42, 19)
        Me.numKumeiFudaY.TabIndex = 1
        '
        'numKumeiFudaH
        '
        Me.numKumeiFudaH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numKumeiFudaH.Location = New System.Drawing.Point(131, 0)
        Me.numKumeiFudaH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numKumeiFudaH.Name = "numKumeiFudaH"
        Me.numKumeiFudaH.Size = New System.Drawing.Size(42, 19)
        Me.numKumeiFudaH.TabIndex = 3
        '
        'numKumeiFudaX
        '
        Me.numKumeiFudaX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numKumeiFudaX.Location = New System.Drawing.Point(1, 0)
        Me.numKumeiFudaX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numKumeiFudaX.Name = "numKumeiFudaX"
        Me.numKumeiFudaX.Size = New System.Drawing.Size(42, 19)
        Me.numKumeiFudaX.TabIndex = 0
        '
        'pnlNoplateF
        '
        Me.pnlNoplateF.Controls.Add(Me.numNoplateFW)
        Me.pnlNoplateF.Controls.Add(Me.numNoplateFY)
        Me.pnlNoplateF.Controls.Add(Me.numNoplateFH)
        Me.pnlNoplateF.Controls.Add(Me.numNoplateFX)
        Me.pnlNoplateF.Location = New System.Drawing.Point(323, 69)
        Me.pnlNoplateF.Name = "pnlNoplateF"
        Me.pnlNoplateF.Size = New System.Drawing.Size(177, 23)
        Me.pnlNoplateF.TabIndex = 1
        '
        'numNoplateFW
        '
        Me.numNoplateFW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateFW.Location = New System.Drawing.Point(87, 0)
        Me.numNoplateFW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoplateFW.Name = "numNoplateFW"
        Me.numNoplateFW.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateFW.TabIndex = 2
        '
        'numNoplateFY
        '
        Me.numNoplateFY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateFY.Location = New System.Drawing.Point(44, 0)
        Me.numNoplateFY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numNoplateFY.Name = "numNoplateFY"
        Me.numNoplateFY.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateFY.TabIndex = 1
        '
        'numNoplateFH
        '
        Me.numNoplateFH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateFH.Location = New System.Drawing.Point(131, 0)
        Me.numNoplateFH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoplateFH.Name = "numNoplateFH"
        Me.numNoplateFH.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateFH.TabIndex = 3
        '
        'numNoplateFX
        '
        Me.numNoplateFX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoplateFX.Location = New System.Drawing.Point(1, 0)
        Me.numNoplateFX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numNoplateFX.Name = "numNoplateFX"
        Me.numNoplateFX.Size = New System.Drawing.Size(42, 19)
        Me.numNoplateFX.TabIndex = 0
        '
        'pnlHoukoumaku
        '
        Me.pnlHoukoumaku.Controls.Add(Me.numHoukouMakuW)
        Me.pnlHoukoumaku.Controls.Add(Me.numHoukouMakuY)
        Me.pnlHoukoumaku.Controls.Add(Me.numHoukouMakuH)
        Me.pnlHoukoumaku.Controls.Add(Me.numHoukouMakuX)
        Me.pnlHoukoumaku.Location = New System.Drawing.Point(142, 202)
        Me.pnlHoukoumaku.Name = "pnlHoukoumaku"
        Me.pnlHoukoumaku.Size = New System.Drawing.Size(177, 23)
        Me.pnlHoukoumaku.TabIndex = 7
        '
        'numHoukouMakuW
        '
        Me.numHoukouMakuW.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numHoukouMakuW.Location = New System.Drawing.Point(87, 0)
        Me.numHoukouMakuW.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numHoukouMakuW.Name = "numHoukouMakuW"
        Me.numHoukouMakuW.Size = New System.Drawing.Size(42, 19)
        Me.numHoukouMakuW.TabIndex = 2
        '
        'numHoukouMakuY
        '
        Me.numHoukouMakuY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numHoukouMakuY.Location = New System.Drawing.Point(44, 0)
        Me.numHoukouMakuY.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numHoukouMakuY.Name = "numHoukouMakuY"
        Me.numHoukouMakuY.Size = New System.Drawing.Size(42, 19)
        Me.numHoukouMakuY.TabIndex = 1
        '
        'numHoukouMakuH
        '
        Me.numHoukouMakuH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numHoukouMakuH.Location = New System.Drawing.Point(131, 0)
        Me.numHoukouMakuH.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numHoukouMakuH.Name = "numHoukouMakuH"
        Me.numHoukouMakuH.Size = New System.Drawing.Size(42, 19)
        Me.numHoukouMakuH.TabIndex = 3
        '
        'numHoukouMakuX
        '
        Me.numHoukouMakuX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numHoukouMakuX.Location = New System.Drawing.Point(1, 0)
        Me.numHoukouMakuX.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numHoukouMakuX.Name = "numHoukouMakuX"
        Me.numHoukouMakuX.Size = New System.Drawing.Size(42, 19)
        Me.numHoukouMakuX.TabIndex = 0
        '
        'numNoStringSY
        '
        Me.numNoStringSY.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoStringSY.Location = New System.Drawing.Point(556, 151)
        Me.numNoStringSY.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numNoStringSY.Name = "numNoStringSY"
        Me.numNoStringSY.Size = New System.Drawing.Size(42, 20)
        Me.numNoStringSY.TabIndex = 6
        '
        'numNoStringFY
        '
        Me.numNoStringFY.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoStringFY.Location = New System.Drawing.Point(375, 151)
        Me.numNoStringFY.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numNoStringFY.Name = "numNoStringFY"
        Me.numNoStringFY.Size = New System.Drawing.Size(42, 20)
        Me.numNoStringFY.TabIndex = 3
        '
        'numNoStringSX
        '
        Me.numNoStringSX.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoStringSX.Location = New System.Drawing.Point(508, 151)
        Me.numNoStringSX.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoStringSX.Name = "numNoStringSX"
        Me.numNoStringSX.Size = New System.Drawing.Size(42, 20)
        Me.numNoStringSX.TabIndex = 5
        '
        'numNoStringFX
        '
        Me.numNoStringFX.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numNoStringFX.Location = New System.Drawing.Point(327, 151)
        Me.numNoStringFX.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numNoStringFX.Name = "numNoStringFX"
        Me.numNoStringFX.Size = New System.Drawing.Size(42, 20)
        Me.numNoStringFX.TabIndex = 2
        '
        'btnNoplateSClr
        '
        Me.btnNoplateSClr.Enabled = False
        Me.btnNoplateSClr.Location = New System.Drawing.Point(638, 95)
        Me.btnNoplateSClr.Name = "btnNoplateSClr"
        Me.btnNoplateSClr.Size = New System.Drawing.Size(42, 50)
        Me.btnNoplateSClr.TabIndex = 57
        Me.btnNoplateSClr.TabStop = False
        Me.btnNoplateSClr.Text = "ﾅﾝﾊﾞｰｸﾘｱ"
        Me.btnNoplateSClr.UseVisualStyleBackColor = True
        '
        'btnNoplateFClr
        '
        Me.btnNoplateFClr.Enabled = False
        Me.btnNoplateFClr.Location = New System.Drawing.Point(456, 95)
        Me.btnNoplateFClr.Name = "btnNoplateFClr"
        Me.btnNoplateFClr.Size = New System.Drawing.Size(42, 50)
        Me.btnNoplateFClr.TabIndex = 56
        Me.btnNoplateFClr.TabStop = False
        Me.btnNoplateFClr.Text = "ﾅﾝﾊﾞｰｸﾘｱ"
        Me.btnNoplateFClr.UseVisualStyleBackColor = True
        '
        'lblNoplateSbase
        '
        Me.lblNoplateSbase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNoplateSbase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNoplateSbase.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNoplateSbase.ForeColor = System.Drawing.Color.Blue
        Me.lblNoplateSbase.Location = New System.Drawing.Point(504, 174)
        Me.lblNoplateSbase.Name = "lblNoplateSbase"
        Me.lblNoplateSbase.Size = New System.Drawing.Size(175, 25)
        Me.lblNoplateSbase.TabIndex = 55
        Me.lblNoplateSbase.Text = "ﾌﾟﾚｰﾄﾍﾞｰｽ(下/ｻｲﾄﾞ)"
        Me.lblNoplateSbase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picNoplateSbase
        '
        Me.picNoplateSbase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNoplateSbase.Location = New System.Drawing.Point(504, 228)
        Me.picNoplateSbase.Name = "picNoplateSbase"
        Me.picNoplateSbase.Size = New System.Drawing.Size(130, 50)
        Me.picNoplateSbase.TabIndex = 54
        Me.picNoplateSbase.TabStop = False
        '
        'picNoplateS
        '
        Me.picNoplateS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNoplateS.Location = New System.Drawing.Point(504, 95)
        Me.picNoplateS.Name = "picNoplateS"
        Me.picNoplateS.Size = New System.Drawing.Size(130, 50)
        Me.picNoplateS.TabIndex = 52
        Me.picNoplateS.TabStop = False
        '
        'picNoplateF
        '
        Me.picNoplateF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNoplateF.Location = New System.Drawing.Point(323, 95)
        Me.picNoplateF.Name = "picNoplateF"
        Me.picNoplateF.Size = New System.Drawing.Size(130, 50)
        Me.picNoplateF.TabIndex = 50
        Me.picNoplateF.TabStop = False
        '
        'lblNoplateS
        '
        Me.lblNoplateS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNoplateS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNoplateS.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNoplateS.ForeColor = System.Drawing.Color.Blue
        Me.lblNoplateS.Location = New System.Drawing.Point(504, 41)
        Me.lblNoplateS.Name = "lblNoplateS"
        Me.lblNoplateS.Size = New System.Drawing.Size(175, 25)
        Me.lblNoplateS.TabIndex = 48
        Me.lblNoplateS.Text = "ﾅﾝﾊﾞｰﾌﾟﾚｰﾄ(下/ｻｲﾄﾞ)"
        Me.lblNoplateS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNoplateF
        '
        Me.lblNoplateF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNoplateF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNoplateF.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNoplateF.ForeColor = System.Drawing.Color.Blue
        Me.lblNoplateF.Location = New System.Drawing.Point(323, 41)
        Me.lblNoplateF.Name = "lblNoplateF"
        Me.lblNoplateF.Size = New System.Drawing.Size(175, 25)
        Me.lblNoplateF.TabIndex = 47
        Me.lblNoplateF.Text = "ﾅﾝﾊﾞｰﾌﾟﾚｰﾄ(上/ﾌﾛﾝﾄ)"
        Me.lblNoplateF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picUnban3
        '
        Me.picUnban3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUnban3.Location = New System.Drawing.Point(504, 549)
        Me.picUnban3.Name = "picUnban3"
        Me.picUnban3.Size = New System.Drawing.Size(130, 50)
        Me.picUnban3.TabIndex = 46
        Me.picUnban3.TabStop = False
        '
        'picUnban2
        '
        Me.picUnban2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUnban2.Location = New System.Drawing.Point(504, 442)
        Me.picUnban2.Name = "picUnban2"
        Me.picUnban2.Size = New System.Drawing.Size(130, 50)
        Me.picUnban2.TabIndex = 45
        Me.picUnban2.TabStop = False
        '
        'lblUnban3
        '
        Me.lblUnban3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnban3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblUnban3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUnban3.ForeColor = System.Drawing.Color.Blue
        Me.lblUnban3.Location = New System.Drawing.Point(504, 495)
        Me.lblUnban3.Name = "lblUnban3"
        Me.lblUnban3.Size = New System.Drawing.Size(175, 25)
        Me.lblUnban3.TabIndex = 42
        Me.lblUnban3.Text = "運行番号３/列車番号"
        Me.lblUnban3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUnban2
        '
        Me.lblUnban2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnban2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblUnban2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUnban2.ForeColor = System.Drawing.Color.Blue
        Me.lblUnban2.Location = New System.Drawing.Point(504, 388)
        Me.lblUnban2.Name = "lblUnban2"
        Me.lblUnban2.Size = New System.Drawing.Size(175, 25)
        Me.lblUnban2.TabIndex = 41
        Me.lblUnban2.Text = "運行番号２/編成番号2"
        Me.lblUnban2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picUnban1
        '
        Me.picUnban1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUnban1.Location = New System.Drawing.Point(504, 335)
        Me.picUnban1.Name = "picUnban1"
        Me.picUnban1.Size = New System.Drawing.Size(130, 50)
        Me.picUnban1.TabIndex = 40
        Me.picUnban1.TabStop = False
        '
        'picNoplateFbase
        '
        Me.picNoplateFbase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNoplateFbase.Location = New System.Drawing.Point(323, 228)
        Me.picNoplateFbase.Name = "picNoplateFbase"
        Me.picNoplateFbase.Size = New System.Drawing.Size(130, 50)
        Me.picNoplateFbase.TabIndex = 38
        Me.picNoplateFbase.TabStop = False
        '
        'lblNoplateFbase
        '
        Me.lblNoplateFbase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNoplateFbase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNoplateFbase.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNoplateFbase.ForeColor = System.Drawing.Color.Blue
        Me.lblNoplateFbase.Location = New System.Drawing.Point(323, 174)
        Me.lblNoplateFbase.Name = "lblNoplateFbase"
        Me.lblNoplateFbase.Size = New System.Drawing.Size(175, 25)
        Me.lblNoplateFbase.TabIndex = 36
        Me.lblNoplateFbase.Text = "ﾌﾟﾚｰﾄﾍﾞｰｽ(上/ﾌﾛﾝﾄ）"
        Me.lblNoplateFbase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUnban1
        '
        Me.lblUnban1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnban1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblUnban1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUnban1.ForeColor = System.Drawing.Color.Blue
        Me.lblUnban1.Location = New System.Drawing.Point(504, 281)
        Me.lblUnban1.Name = "lblUnban1"
        Me.lblUnban1.Size = New System.Drawing.Size(175, 25)
        Me.lblUnban1.TabIndex = 35
        Me.lblUnban1.Text = "運行番号１/編成番号"
        Me.lblUnban1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picLink
        '
        Me.picLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picLink.Image = My.Resources.Resources.fox_link1
        Me.picLink.Location = New System.Drawing.Point(504, 5)
        Me.picLink.Name = "picLink"
        Me.picLink.Size = New System.Drawing.Size(174, 30)
        Me.picLink.TabIndex = 34
        Me.picLink.TabStop = False
        Me.ToolTip.SetToolTip(Me.picLink, "各パーツはkuma氏HPの車両ﾃｸｽﾁｬからDownLoadして下さい")
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(3, 553)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(134, 34)
        Me.btnSave.TabIndex = 33
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "ﾌｧｲﾙ作成(CTRL+S)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 361)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 18)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "プレビュー画像"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(3, 521)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(134, 34)
        Me.btnPreview.TabIndex = 31
        Me.btnPreview.TabStop = False
        Me.btnPreview.Text = "プレビュー(F2)"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'picPreview
        '
        Me.picPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPreview.Location = New System.Drawing.Point(3, 382)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(132, 132)
        Me.picPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPreview.TabIndex = 30
        Me.picPreview.TabStop = False
        '
        'picIkisakiMaku
        '
        Me.picIkisakiMaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picIkisakiMaku.Location = New System.Drawing.Point(326, 549)
        Me.picIkisakiMaku.Name = "picIkisakiMaku"
        Me.picIkisakiMaku.Size = New System.Drawing.Size(130, 50)
        Me.picIkisakiMaku.TabIndex = 21
        Me.picIkisakiMaku.TabStop = False
        '
        'picSyahyo
        '
        Me.picSyahyo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSyahyo.Location = New System.Drawing.Point(323, 442)
        Me.picSyahyo.Name = "picSyahyo"
        Me.picSyahyo.Size = New System.Drawing.Size(130, 50)
        Me.picSyahyo.TabIndex = 20
        Me.picSyahyo.TabStop = False
        '
        'picKumeiFuda
        '
        Me.picKumeiFuda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picKumeiFuda.Location = New System.Drawing.Point(142, 549)
        Me.picKumeiFuda.Name = "picKumeiFuda"
        Me.picKumeiFuda.Size = New System.Drawing.Size(130, 50)
        Me.picKumeiFuda.TabIndex = 19
        Me.picKumeiFuda.TabStop = False
        '
        'lblIkisakiMaku
        '
        Me.lblIkisakiMaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIkisakiMaku.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblIkisakiMaku.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIkisakiMaku.ForeColor = System.Drawing.Color.Blue
        Me.lblIkisakiMaku.Location = New System.Drawing.Point(323, 495)
        Me.lblIkisakiMaku.Name = "lblIkisakiMaku"
        Me.lblIkisakiMaku.Size = New System.Drawing.Size(175, 25)
        Me.lblIkisakiMaku.TabIndex = 18
        Me.lblIkisakiMaku.Text = "行先幕/客プレ2/国旗/LCD右"
        Me.lblIkisakiMaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSyahyo
        '
        Me.lblSyahyo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSyahyo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSyahyo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyahyo.ForeColor = System.Drawing.Color.Blue
        Me.lblSyahyo.Location = New System.Drawing.Point(325, 388)
        Me.lblSyahyo.Name = "lblSyahyo"
        Me.lblSyahyo.Size = New System.Drawing.Size(175, 25)
        Me.lblSyahyo.TabIndex = 17
        Me.lblSyahyo.Text = "車票/前面幕"
        Me.lblSyahyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKumeiFuda
        '
        Me.lblKumeiFuda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKumeiFuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblKumeiFuda.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKumeiFuda.ForeColor = System.Drawing.Color.Blue
        Me.lblKumeiFuda.Location = New System.Drawing.Point(142, 495)
        Me.lblKumeiFuda.Name = "lblKumeiFuda"
        Me.lblKumeiFuda.Size = New System.Drawing.Size(175, 25)
        Me.lblKumeiFuda.TabIndex = 16
        Me.lblKumeiFuda.Text = "区名札/種別札2/等級/LCD"
        Me.lblKumeiFuda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picMakerPlate
        '
        Me.picMakerPlate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picMakerPlate.Location = New System.Drawing.Point(323, 335)
        Me.picMakerPlate.Name = "picMakerPlate"
        Me.picMakerPlate.Size = New System.Drawing.Size(130, 51)
        Me.picMakerPlate.TabIndex = 15
        Me.picMakerPlate.TabStop = False
        '
        'lblMakerPlate
        '
        Me.lblMakerPlate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMakerPlate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMakerPlate.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMakerPlate.ForeColor = System.Drawing.Color.Blue
        Me.lblMakerPlate.Location = New System.Drawing.Point(323, 281)
        Me.lblMakerPlate.Name = "lblMakerPlate"
        Me.lblMakerPlate.Size = New System.Drawing.Size(175, 25)
        Me.lblMakerPlate.TabIndex = 14
        Me.lblMakerPlate.Text = "ﾒｰｶｰﾌﾟﾚｰﾄ"
        Me.lblMakerPlate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeadMark
        '
        Me.lblHeadMark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeadMark.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHeadMark.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHeadMark.ForeColor = System.Drawing.Color.Blue
        Me.lblHeadMark.Location = New System.Drawing.Point(142, 41)
        Me.lblHeadMark.Name = "lblHeadMark"
        Me.lblHeadMark.Size = New System.Drawing.Size(175, 25)
        Me.lblHeadMark.TabIndex = 13
        Me.lblHeadMark.Text = "ヘッドマーク/ﾃｰﾙｻｲﾝ"
        Me.lblHeadMark.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picHeadMark
        '
        Me.picHeadMark.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picHeadMark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHeadMark.Location = New System.Drawing.Point(142, 95)
        Me.picHeadMark.Name = "picHeadMark"
        Me.picHeadMark.Size = New System.Drawing.Size(130, 76)
        Me.picHeadMark.TabIndex = 12
        Me.picHeadMark.TabStop = False
        '
        'lblGousyaFuda
        '
        Me.lblGousyaFuda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGousyaFuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblGousyaFuda.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGousyaFuda.ForeColor = System.Drawing.Color.Blue
        Me.lblGousyaFuda.Location = New System.Drawing.Point(142, 281)
        Me.lblGousyaFuda.Name = "lblGousyaFuda"
        Me.lblGousyaFuda.Size = New System.Drawing.Size(175, 25)
        Me.lblGousyaFuda.TabIndex = 11
        Me.lblGousyaFuda.Text = "号車札"
        Me.lblGousyaFuda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picGousyaFuda
        '
        Me.picGousyaFuda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGousyaFuda.Location = New System.Drawing.Point(142, 335)
        Me.picGousyaFuda.Name = "picGousyaFuda"
        Me.picGousyaFuda.Size = New System.Drawing.Size(130, 50)
        Me.picGousyaFuda.TabIndex = 10
        Me.picGousyaFuda.TabStop = False
        '
        'lblSyubetuFuda
        '
        Me.lblSyubetuFuda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSyubetuFuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSyubetuFuda.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyubetuFuda.ForeColor = System.Drawing.Color.Blue
        Me.lblSyubetuFuda.Location = New System.Drawing.Point(142, 388)
        Me.lblSyubetuFuda.Name = "lblSyubetuFuda"
        Me.lblSyubetuFuda.Size = New System.Drawing.Size(175, 25)
        Me.lblSyubetuFuda.TabIndex = 9
        Me.lblSyubetuFuda.Text = "種別札/座席種幕/客プレ"
        Me.lblSyubetuFuda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSyubetuFuda
        '
        Me.picSyubetuFuda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSyubetuFuda.Location = New System.Drawing.Point(142, 442)
        Me.picSyubetuFuda.Name = "picSyubetuFuda"
        Me.picSyubetuFuda.Size = New System.Drawing.Size(130, 50)
        Me.picSyubetuFuda.TabIndex = 8
        Me.picSyubetuFuda.TabStop = False
        '
        'lblHoukoumaku
        '
        Me.lblHoukoumaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHoukoumaku.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHoukoumaku.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHoukoumaku.ForeColor = System.Drawing.Color.Blue
        Me.lblHoukoumaku.Location = New System.Drawing.Point(142, 174)
        Me.lblHoukoumaku.Name = "lblHoukoumaku"
        Me.lblHoukoumaku.Size = New System.Drawing.Size(175, 25)
        Me.lblHoukoumaku.TabIndex = 7
        Me.lblHoukoumaku.Text = "方向幕"
        Me.lblHoukoumaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picHoukouMaku
        '
        Me.picHoukouMaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHoukouMaku.Location = New System.Drawing.Point(142, 228)
        Me.picHoukouMaku.Name = "picHoukouMaku"
        Me.picHoukouMaku.Size = New System.Drawing.Size(133, 50)
        Me.picHoukouMaku.TabIndex = 6
        Me.picHoukouMaku.TabStop = False
        '
        'btnClrCopy
        '
        Me.btnClrCopy.Enabled = False
        Me.btnClrCopy.Location = New System.Drawing.Point(3, 178)
        Me.btnClrCopy.Name = "btnClrCopy"
        Me.btnClrCopy.Size = New System.Drawing.Size(133, 23)
        Me.btnClrCopy.TabIndex = 5
        Me.btnClrCopy.TabStop = False
        Me.btnClrCopy.Text = "手動ロード解除"
        Me.btnClrCopy.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(1, 204)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "サンプル画像"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSampleFile
        '
        Me.picSampleFile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSampleFile.Location = New System.Drawing.Point(3, 225)
        Me.picSampleFile.Name = "picSampleFile"
        Me.picSampleFile.Size = New System.Drawing.Size(132, 132)
        Me.picSampleFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSampleFile.TabIndex = 3
        Me.picSampleFile.TabStop = False
        '
        'picBaseFile
        '
        Me.picBaseFile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picBaseFile.Location = New System.Drawing.Point(3, 39)
        Me.picBaseFile.Name = "picBaseFile"
        Me.picBaseFile.Size = New System.Drawing.Size(132, 132)
        Me.picBaseFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBaseFile.TabIndex = 1
        Me.picBaseFile.TabStop = False
        '
        'lblBaseFile
        '
        Me.lblBaseFile.AllowDrop = True
        Me.lblBaseFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaseFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBaseFile.Location = New System.Drawing.Point(3, 5)
        Me.lblBaseFile.Name = "lblBaseFile"
        Me.lblBaseFile.Size = New System.Drawing.Size(215, 30)
        Me.lblBaseFile.TabIndex = 0
        Me.lblBaseFile.Text = "basefile"
        Me.lblBaseFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.lblBaseFile, "ベース画像をドロップ可能です。別途座標選択はして下さい")
        '
        'grpSize
        '
        Me.grpSize.Controls.Add(Me.radSize512)
        Me.grpSize.Controls.Add(Me.radSize256)
        Me.grpSize.Controls.Add(Me.radSize128)
        Me.grpSize.Location = New System.Drawing.Point(5, 598)
        Me.grpSize.Name = "grpSize"
        Me.grpSize.Size = New System.Drawing.Size(147, 33)
        Me.grpSize.TabIndex = 96
        Me.grpSize.TabStop = False
        '
        'radSize512
        '
        Me.radSize512.AutoSize = True
        Me.radSize512.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radSize512.ForeColor = System.Drawing.Color.Red
        Me.radSize512.Location = New System.Drawing.Point(100, 11)
        Me.radSize512.Name = "radSize512"
        Me.radSize512.Size = New System.Drawing.Size(44, 16)
        Me.radSize512.TabIndex = 2
        Me.radSize512.TabStop = True
        Me.radSize512.Text = "512"
        Me.radSize512.UseVisualStyleBackColor = True
        '
        'radSize256
        '
        Me.radSize256.AutoSize = True
        Me.radSize256.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radSize256.ForeColor = System.Drawing.Color.Red
        Me.radSize256.Location = New System.Drawing.Point(53, 11)
        Me.radSize256.Name = "radSize256"
        Me.radSize256.Size = New System.Drawing.Size(44, 16)
        Me.radSize256.TabIndex = 1
        Me.radSize256.TabStop = True
        Me.radSize256.Text = "256"
        Me.radSize256.UseVisualStyleBackColor = True
        '
        'radSize128
        '
        Me.radSize128.AutoSize = True
        Me.radSize128.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radSize128.Location = New System.Drawing.Point(6, 11)
        Me.radSize128.Name = "radSize128"
        Me.radSize128.Size = New System.Drawing.Size(44, 16)
        Me.radSize128.TabIndex = 0
        Me.radSize128.TabStop = True
        Me.radSize128.Text = "128"
        Me.radSize128.UseVisualStyleBackColor = True
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsMsg})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 663)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(939, 23)
        Me.StatusStrip.TabIndex = 2
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'ToolsMsg
        '
        Me.ToolsMsg.Name = "ToolsMsg"
        Me.ToolsMsg.Size = New System.Drawing.Size(59, 18)
        Me.ToolsMsg.Text = "toolsMsg"
        '
        'MenuMain
        '
        Me.MenuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenusFile, Me.MenusTool, Me.MenusHelp})
        Me.MenuMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuMain.Name = "MenuMain"
        Me.MenuMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuMain.Size = New System.Drawing.Size(939, 26)
        Me.MenuMain.TabIndex = 3
        Me.MenuMain.Text = "MenuStrip1"
        '
        'MenusFile
        '
        Me.MenusFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenusFileNew, Me.toolStripSeparator, Me.MenusFilePreview, Me.MenusFileNsave, Me.toolStripSeparator2, Me.MenusFileEnd})
        Me.MenusFile.Name = "MenusFile"
        Me.MenusFile.Size = New System.Drawing.Size(85, 22)
        Me.MenusFile.Text = "ファイル(&F)"
        '
        'MenusFileNew
        '
        Me.MenusFileNew.Image = CType(resources.GetObject("MenusFileNew.Image"), System.Drawing.Image)
        Me.MenusFileNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenusFileNew.Name = "MenusFileNew"
        Me.MenusFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenusFileNew.Size = New System.Drawing.Size(237, 22)
        Me.MenusFileNew.Text = "新規作成(&N)"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(234, 6)
        '
        'MenusFilePreview
        '
        Me.MenusFilePreview.Image = CType(resources.GetObject("MenusFilePreview.Image"), System.Drawing.Image)
        Me.MenusFilePreview.Name = "MenusFilePreview"
        Me.MenusFilePreview.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.MenusFilePreview.Size = New System.Drawing.Size(237, 22)
        Me.MenusFilePreview.Text = "プレビュー画像表示"
        '
        'MenusFileNsave
        '
        Me.MenusFileNsave.Image = CType(resources.GetObject("MenusFileNsave.Image"), System.Drawing.Image)
        Me.MenusFileNsave.Name = "MenusFileNsave"
        Me.MenusFileNsave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenusFileNsave.Size = New System.Drawing.Size(237, 22)
        Me.MenusFileNsave.Text = "名前を付けて保存(&A)"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(234, 6)
        '
        'MenusFileEnd
        '
        Me.MenusFileEnd.Name = "MenusFileEnd"
        Me.MenusFileEnd.Size = New System.Drawing.Size(237, 22)
        Me.MenusFileEnd.Text = "終了(&X)"
        '
        'MenusTool
        '
        Me.MenusTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenusToolCastamu, Me.MenusToolGetNewPoint})
        Me.MenusTool.Name = "MenusTool"
        Me.MenusTool.Size = New System.Drawing.Size(74, 22)
        Me.MenusTool.Text = "ツール(&T)"
        '
        'MenusToolCastamu
        '
        Me.MenusToolCastamu.Image = CType(resources.GetObject("MenusToolCastamu.Image"), System.Drawing.Image)
        Me.MenusToolCastamu.Name = "MenusToolCastamu"
        Me.MenusToolCastamu.Size = New System.Drawing.Size(190, 22)
        Me.MenusToolCastamu.Text = "格納フォルダ指定(&C)"
        '
        'MenusToolGetNewPoint
        '
        Me.MenusToolGetNewPoint.Image = CType(resources.GetObject("MenusToolGetNewPoint.Image"), System.Drawing.Image)
        Me.MenusToolGetNewPoint.Name = "MenusToolGetNewPoint"
        Me.MenusToolGetNewPoint.Size = New System.Drawing.Size(190, 22)
        Me.MenusToolGetNewPoint.Text = "最新座標取得(&N)"
        '
        'MenusHelp
        '
        Me.MenusHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenusHelpfoxhelp, Me.MenusHelpSetumei, Me.toolStripSeparator5, Me.MenusHelpNews, Me.MenusHelpVerinfo})
        Me.MenusHelp.Name = "MenusHelp"
        Me.MenusHelp.Size = New System.Drawing.Size(75, 22)
        Me.MenusHelp.Text = "ヘルプ(&H)"
        '
        'MenusHelpfoxhelp
        '
        Me.MenusHelpfoxhelp.Name = "MenusHelpfoxhelp"
        Me.MenusHelpfoxhelp.Size = New System.Drawing.Size(237, 22)
        Me.MenusHelpfoxhelp.Text = "kuma氏HP使用説明"
        '
        'MenusHelpSetumei
        '
        Me.MenusHelpSetumei.Name = "MenusHelpSetumei"
        Me.MenusHelpSetumei.Size = New System.Drawing.Size(237, 22)
        Me.MenusHelpSetumei.Text = "簡易取説(&C)"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(234, 6)
        '
        'MenusHelpNews
        '
        Me.MenusHelpNews.Name = "MenusHelpNews"
        Me.MenusHelpNews.Size = New System.Drawing.Size(237, 22)
        Me.MenusHelpNews.Text = "kuma氏HPアップデート情報(&N)"
        '
        'MenusHelpVerinfo
        '
        Me.MenusHelpVerinfo.Name = "MenusHelpVerinfo"
        Me.MenusHelpVerinfo.Size = New System.Drawing.Size(237, 22)
        Me.MenusHelpVerinfo.Text = "バージョン情報(&A)..."
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 7000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 100
        '
        'FormMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 686)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MenuMain)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlIkisakiMaku.ResumeLayout(False)
        CType(Me.numIkisakiMakuW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIkisakiMakuY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIkisakiMakuH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIkisakiMakuX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUnban3.ResumeLayout(False)
        CType(Me.numUnban3W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban3Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban3H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban3X, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSyahyo.ResumeLayout(False)
        CType(Me.numSyahyoW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSyahyoY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSyahyoH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSyahyoX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSyubetuFuda.ResumeLayout(False)
        CType(Me.numSyubetuFudaW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSyubetuFudaY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSyubetuFudaH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSyubetuFudaX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGousyaFuda.ResumeLayout(False)
        CType(Me.numGousyaFudaW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGousyaFudaY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGousyaFudaH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGousyaFudaX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMakerPlate.ResumeLayout(False)
        CType(Me.numMakerPlateW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMakerPlateY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMakerPlateH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMakerPlateX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUnban2.ResumeLayout(False)
        CType(Me.numUnban2W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban2Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban2H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban2X, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUnban1.ResumeLayout(False)
        CType(Me.numUnban1W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban1Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban1H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUnban1X, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNoplateSbase.ResumeLayout(False)
        CType(Me.numNoplateSbaseW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateSbaseY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateSbaseH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateSbaseX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNoplateFbase.ResumeLayout(False)
        CType(Me.numNoplateFbaseW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateFbaseY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateFbaseH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateFbaseX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNoplateS.ResumeLayout(False)
        CType(Me.numNoplateSW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateSY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateSH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateSX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeadMark.ResumeLayout(False)
        CType(Me.numHeadMarkW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeadMarkY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeadMarkH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeadMarkX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKumeiFuda.ResumeLayout(False)
        CType(Me.numKumeiFudaW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKumeiFudaY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKumeiFudaH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKumeiFudaX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNoplateF.ResumeLayout(False)
        CType(Me.numNoplateFW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateFY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateFH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoplateFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHoukoumaku.ResumeLayout(False)
        CType(Me.numHoukouMakuW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHoukouMakuY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHoukouMakuH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHoukouMakuX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoStringSY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoStringFY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoStringSX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoStringFX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNoplateSbase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNoplateS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNoplateF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUnban3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUnban2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUnban1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNoplateFbase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIkisakiMaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSyahyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKumeiFuda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMakerPlate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeadMark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGousyaFuda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSyubetuFuda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHoukouMaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSampleFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBaseFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSize.ResumeLayout(False)
        Me.grpSize.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuMain.ResumeLayout(False)
        Me.MenuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
