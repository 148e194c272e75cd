<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
        Me.lblSize = New System.Windows.Forms.Label()
        Me.nudMazeWidth = New System.Windows.Forms.NumericUpDown()
        Me.nudNumMin = New System.Windows.Forms.NumericUpDown()
        Me.nudNumMax = New System.Windows.Forms.NumericUpDown()
        Me.nudCellSize = New System.Windows.Forms.NumericUpDown()
        Me.chbExerciseShowSolution = New System.Windows.Forms.CheckBox()
        Me.lblTailleCarre = New System.Windows.Forms.Label()
        Me.lblNbMin = New System.Windows.Forms.Label()
        Me.pnlExerciseNumberColor = New System.Windows.Forms.Panel()
        Me.pnlExerciseSolutionColor = New System.Windows.Forms.Panel()
        Me.nudMazeCount = New System.Windows.Forms.NumericUpDown()
        Me.lblQuantite = New System.Windows.Forms.Label()
        Me.chbExerciseShowNumbers = New System.Windows.Forms.CheckBox()
        Me.chbExerciseShowWalls = New System.Windows.Forms.CheckBox()
        Me.lblEpaisseurGrilleExo = New System.Windows.Forms.Label()
        Me.nudExerciseWallWidth = New System.Windows.Forms.NumericUpDown()
        Me.toolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.chbShowSolutionPage = New System.Windows.Forms.CheckBox()
        Me.gbxEtiquette = New System.Windows.Forms.GroupBox()
        Me.chbShowNumbers = New System.Windows.Forms.CheckBox()
        Me.chbShowLabel = New System.Windows.Forms.CheckBox()
        Me.pnlLabelColor = New System.Windows.Forms.Panel()
        Me.cbxLabelLocation = New System.Windows.Forms.ComboBox()
        Me.lblPlaceEtiquette = New System.Windows.Forms.Label()
        Me.btnLabelFont = New System.Windows.Forms.Button()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnFooter = New System.Windows.Forms.Button()
        Me.btnHeader = New System.Windows.Forms.Button()
        Me.btnPageSetup = New System.Windows.Forms.Button()
        Me.gbxCarre = New System.Windows.Forms.GroupBox()
        Me.lblNbMax = New System.Windows.Forms.Label()
        Me.btnMazeNew = New System.Windows.Forms.Button()
        Me.btnMazeRename = New System.Windows.Forms.Button()
        Me.btnMazeDelete = New System.Windows.Forms.Button()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.btnExerciceCibleFont = New System.Windows.Forms.Button()
        Me.pnlExerciceCibleColor = New System.Windows.Forms.Panel()
        Me.chbExerciceShowCible = New System.Windows.Forms.CheckBox()
        Me.btnExerciseNumberFont = New System.Windows.Forms.Button()
        Me.btnExerciseSolutionFont = New System.Windows.Forms.Button()
        Me.tabSolution = New System.Windows.Forms.TabPage()
        Me.pnlSolutionCibleColor = New System.Windows.Forms.Panel()
        Me.btnSolutionCibleFont = New System.Windows.Forms.Button()
        Me.chbSolutionShowCible = New System.Windows.Forms.CheckBox()
        Me.pnlSolutionNumberColor = New System.Windows.Forms.Panel()
        Me.chbSolutionShowNumbers = New System.Windows.Forms.CheckBox()
        Me.chbSolutionShowWalls = New System.Windows.Forms.CheckBox()
        Me.pnlSolutionSolutionColor = New System.Windows.Forms.Panel()
        Me.nudSolutionWallWidth = New System.Windows.Forms.NumericUpDown()
        Me.chbSolutionShowSolution = New System.Windows.Forms.CheckBox()
        Me.lblEpaisseurGrilleSoluce = New System.Windows.Forms.Label()
        Me.btnSolutionNumberFont = New System.Windows.Forms.Button()
        Me.btnSolutionSolutionFont = New System.Windows.Forms.Button()
        Me.btnMazeDown = New System.Windows.Forms.Button()
        Me.chbNewRow = New System.Windows.Forms.CheckBox()
        Me.btnMazeUp = New System.Windows.Forms.Button()
        Me.lbxMaze = New System.Windows.Forms.ListBox()
        Me.printPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.toolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbOpenFile = New System.Windows.Forms.ToolStripButton()
        Me.tsbSaveFile = New System.Windows.Forms.ToolStripButton()
        Me.tsbSaveFileAs = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbMarkMaze = New System.Windows.Forms.ToolStripButton()
        Me.tsbGenerateMazeItem = New System.Windows.Forms.ToolStripButton()
        Me.tsbGenerateMazeAll = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbExerciseMazeToClipboard = New System.Windows.Forms.ToolStripButton()
        Me.tsbSolutionMazeToClipboard = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPreview = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreviewZoom1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreviewZoom2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreviewZoom3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreviewZoom4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreviewZoom6 = New System.Windows.Forms.ToolStripButton()
        Me.tsCbxZoomFactor = New System.Windows.Forms.ToolStripComboBox()
        Me.toolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tsTbxPreviewPage = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbPreviewPagePlus = New System.Windows.Forms.ToolStripButton()
        Me.tsbPreviewPageMinus = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbWho = New System.Windows.Forms.ToolStripButton()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.nudMazeWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNumMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNumMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCellSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMazeCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudExerciseWallWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.toolStripContainer1.ContentPanel.SuspendLayout()
        Me.toolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.toolStripContainer1.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.gbxEtiquette.SuspendLayout()
        Me.gbxCarre.SuspendLayout()
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.tabSolution.SuspendLayout()
        CType(Me.nudSolutionWallWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.toolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Location = New System.Drawing.Point(10, 279)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(90, 13)
        Me.lblSize.TabIndex = 0
        Me.lblSize.Text = "Taille des &cellules"
        '
        'nudMazeWidth
        '
        Me.nudMazeWidth.Location = New System.Drawing.Point(172, 181)
        Me.nudMazeWidth.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudMazeWidth.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudMazeWidth.Name = "nudMazeWidth"
        Me.nudMazeWidth.Size = New System.Drawing.Size(42, 20)
        Me.nudMazeWidth.TabIndex = 2
        Me.toolTip1.SetToolTip(Me.nudMazeWidth, "Seulement des carrés 3x3 pour l'instant!")
        Me.nudMazeWidth.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudNumMin
        '
        Me.nudNumMin.Increment = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudNumMin.Location = New System.Drawing.Point(172, 213)
        Me.nudNumMin.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudNumMin.Minimum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudNumMin.Name = "nudNumMin"
        Me.nudNumMin.Size = New System.Drawing.Size(42, 20)
        Me.nudNumMin.TabIndex = 5
        Me.nudNumMin.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'nudNumMax
        '
        Me.nudNumMax.Increment = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudNumMax.Location = New System.Drawing.Point(172, 245)
        Me.nudNumMax.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudNumMax.Minimum = New Decimal(New Integer() {18, 0, 0, 0})
        Me.nudNumMax.Name = "nudNumMax"
        Me.nudNumMax.Size = New System.Drawing.Size(42, 20)
        Me.nudNumMax.TabIndex = 6
        Me.nudNumMax.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'nudCellSize
        '
        Me.nudCellSize.Location = New System.Drawing.Point(172, 277)
        Me.nudCellSize.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudCellSize.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudCellSize.Name = "nudCellSize"
        Me.nudCellSize.Size = New System.Drawing.Size(42, 20)
        Me.nudCellSize.TabIndex = 1
        Me.nudCellSize.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'chbExerciseShowSolution
        '
        Me.chbExerciseShowSolution.AutoSize = True
        Me.chbExerciseShowSolution.Location = New System.Drawing.Point(7, 33)
        Me.chbExerciseShowSolution.Name = "chbExerciseShowSolution"
        Me.chbExerciseShowSolution.Size = New System.Drawing.Size(64, 17)
        Me.chbExerciseShowSolution.TabIndex = 0
        Me.chbExerciseShowSolution.Text = "Solution"
        Me.chbExerciseShowSolution.UseVisualStyleBackColor = True
        '
        'lblTailleCarre
        '
        Me.lblTailleCarre.AutoSize = True
        Me.lblTailleCarre.Location = New System.Drawing.Point(10, 183)
        Me.lblTailleCarre.Name = "lblTailleCarre"
        Me.lblTailleCarre.Size = New System.Drawing.Size(87, 13)
        Me.lblTailleCarre.TabIndex = 1
        Me.lblTailleCarre.Text = "&Carré larg./haut. "
        '
        'lblNbMin
        '
        Me.lblNbMin.AutoSize = True
        Me.lblNbMin.Location = New System.Drawing.Point(10, 215)
        Me.lblNbMin.Name = "lblNbMin"
        Me.lblNbMin.Size = New System.Drawing.Size(155, 13)
        Me.lblNbMin.TabIndex = 4
        Me.lblNbMin.Text = "Taille minimale du No&mbre cible"
        '
        'pnlExerciseNumberColor
        '
        Me.pnlExerciseNumberColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlExerciseNumberColor.Location = New System.Drawing.Point(142, 8)
        Me.pnlExerciseNumberColor.Name = "pnlExerciseNumberColor"
        Me.pnlExerciseNumberColor.Size = New System.Drawing.Size(19, 19)
        Me.pnlExerciseNumberColor.TabIndex = 2
        Me.toolTip1.SetToolTip(Me.pnlExerciseNumberColor, "Couleur pour les nombres")
        '
        'pnlExerciseSolutionColor
        '
        Me.pnlExerciseSolutionColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlExerciseSolutionColor.Location = New System.Drawing.Point(142, 32)
        Me.pnlExerciseSolutionColor.Name = "pnlExerciseSolutionColor"
        Me.pnlExerciseSolutionColor.Size = New System.Drawing.Size(19, 19)
        Me.pnlExerciseSolutionColor.TabIndex = 2
        Me.toolTip1.SetToolTip(Me.pnlExerciseSolutionColor, "Couleur pour les nombres de la solution")
        '
        'nudMazeCount
        '
        Me.nudMazeCount.Location = New System.Drawing.Point(172, 149)
        Me.nudMazeCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMazeCount.Name = "nudMazeCount"
        Me.nudMazeCount.Size = New System.Drawing.Size(42, 20)
        Me.nudMazeCount.TabIndex = 2
        Me.nudMazeCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblQuantite
        '
        Me.lblQuantite.AutoSize = True
        Me.lblQuantite.Location = New System.Drawing.Point(10, 151)
        Me.lblQuantite.Name = "lblQuantite"
        Me.lblQuantite.Size = New System.Drawing.Size(142, 13)
        Me.lblQuantite.TabIndex = 7
        Me.lblQuantite.Text = "Quantité de carrés à générer"
        Me.toolTip1.SetToolTip(Me.lblQuantite, "Quantité de carrés")
        '
        'chbExerciseShowNumbers
        '
        Me.chbExerciseShowNumbers.AutoSize = True
        Me.chbExerciseShowNumbers.Checked = True
        Me.chbExerciseShowNumbers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbExerciseShowNumbers.Location = New System.Drawing.Point(7, 10)
        Me.chbExerciseShowNumbers.Name = "chbExerciseShowNumbers"
        Me.chbExerciseShowNumbers.Size = New System.Drawing.Size(67, 17)
        Me.chbExerciseShowNumbers.TabIndex = 0
        Me.chbExerciseShowNumbers.Text = "Exercice"
        Me.chbExerciseShowNumbers.UseVisualStyleBackColor = True
        '
        'chbExerciseShowWalls
        '
        Me.chbExerciseShowWalls.AutoSize = True
        Me.chbExerciseShowWalls.Location = New System.Drawing.Point(7, 90)
        Me.chbExerciseShowWalls.Name = "chbExerciseShowWalls"
        Me.chbExerciseShowWalls.Size = New System.Drawing.Size(49, 17)
        Me.chbExerciseShowWalls.TabIndex = 9
        Me.chbExerciseShowWalls.Text = "Grille"
        Me.chbExerciseShowWalls.UseVisualStyleBackColor = True
        '
        'lblEpaisseurGrilleExo
        '
        Me.lblEpaisseurGrilleExo.AutoSize = True
        Me.lblEpaisseurGrilleExo.Location = New System.Drawing.Point(83, 92)
        Me.lblEpaisseurGrilleExo.Name = "lblEpaisseurGrilleExo"
        Me.lblEpaisseurGrilleExo.Size = New System.Drawing.Size(53, 13)
        Me.lblEpaisseurGrilleExo.TabIndex = 10
        Me.lblEpaisseurGrilleExo.Text = "Epaisseur"
        '
        'nudExerciseWallWidth
        '
        Me.nudExerciseWallWidth.Location = New System.Drawing.Point(142, 88)
        Me.nudExerciseWallWidth.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudExerciseWallWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudExerciseWallWidth.Name = "nudExerciseWallWidth"
        Me.nudExerciseWallWidth.Size = New System.Drawing.Size(35, 20)
        Me.nudExerciseWallWidth.TabIndex = 11
        Me.nudExerciseWallWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'toolStripContainer1
        '
        '
        'toolStripContainer1.ContentPanel
        '
        Me.toolStripContainer1.ContentPanel.Controls.Add(Me.groupBox2)
        Me.toolStripContainer1.ContentPanel.Controls.Add(Me.gbxCarre)
        Me.toolStripContainer1.ContentPanel.Controls.Add(Me.printPreviewControl1)
        Me.toolStripContainer1.ContentPanel.Size = New System.Drawing.Size(682, 628)
        Me.toolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.toolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.toolStripContainer1.Name = "toolStripContainer1"
        Me.toolStripContainer1.Size = New System.Drawing.Size(682, 653)
        Me.toolStripContainer1.TabIndex = 5
        Me.toolStripContainer1.Text = "toolStripContainer1"
        '
        'toolStripContainer1.TopToolStripPanel
        '
        Me.toolStripContainer1.TopToolStripPanel.Controls.Add(Me.toolStrip1)
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.chbShowSolutionPage)
        Me.groupBox2.Controls.Add(Me.gbxEtiquette)
        Me.groupBox2.Controls.Add(Me.btnFooter)
        Me.groupBox2.Controls.Add(Me.btnHeader)
        Me.groupBox2.Controls.Add(Me.btnPageSetup)
        Me.groupBox2.Location = New System.Drawing.Point(12, 3)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(226, 153)
        Me.groupBox2.TabIndex = 6
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Général"
        '
        'chbShowSolutionPage
        '
        Me.chbShowSolutionPage.AutoSize = True
        Me.chbShowSolutionPage.ImageKey = "(Keine)"
        Me.chbShowSolutionPage.Location = New System.Drawing.Point(115, 24)
        Me.chbShowSolutionPage.Name = "chbShowSolutionPage"
        Me.chbShowSolutionPage.Size = New System.Drawing.Size(105, 17)
        Me.chbShowSolutionPage.TabIndex = 12
        Me.chbShowSolutionPage.Text = "Page de solution"
        Me.chbShowSolutionPage.UseVisualStyleBackColor = True
        '
        'gbxEtiquette
        '
        Me.gbxEtiquette.Controls.Add(Me.chbShowNumbers)
        Me.gbxEtiquette.Controls.Add(Me.chbShowLabel)
        Me.gbxEtiquette.Controls.Add(Me.pnlLabelColor)
        Me.gbxEtiquette.Controls.Add(Me.cbxLabelLocation)
        Me.gbxEtiquette.Controls.Add(Me.lblPlaceEtiquette)
        Me.gbxEtiquette.Controls.Add(Me.btnLabelFont)
        Me.gbxEtiquette.Location = New System.Drawing.Point(6, 49)
        Me.gbxEtiquette.Name = "gbxEtiquette"
        Me.gbxEtiquette.Size = New System.Drawing.Size(214, 89)
        Me.gbxEtiquette.TabIndex = 5
        Me.gbxEtiquette.TabStop = False
        Me.gbxEtiquette.Text = "Etiquette"
        '
        'chbShowNumbers
        '
        Me.chbShowNumbers.AutoSize = True
        Me.chbShowNumbers.Location = New System.Drawing.Point(6, 64)
        Me.chbShowNumbers.Name = "chbShowNumbers"
        Me.chbShowNumbers.Size = New System.Drawing.Size(68, 17)
        Me.chbShowNumbers.TabIndex = 10
        Me.chbShowNumbers.Text = "Nombres"
        Me.chbShowNumbers.UseVisualStyleBackColor = True
        '
        'chbShowLabel
        '
        Me.chbShowLabel.AutoSize = True
        Me.chbShowLabel.Location = New System.Drawing.Point(6, 41)
        Me.chbShowLabel.Name = "chbShowLabel"
        Me.chbShowLabel.Size = New System.Drawing.Size(52, 17)
        Me.chbShowLabel.TabIndex = 10
        Me.chbShowLabel.Text = "Label"
        Me.chbShowLabel.UseVisualStyleBackColor = True
        '
        'pnlLabelColor
        '
        Me.pnlLabelColor.Location = New System.Drawing.Point(188, 62)
        Me.pnlLabelColor.Name = "pnlLabelColor"
        Me.pnlLabelColor.Size = New System.Drawing.Size(20, 19)
        Me.pnlLabelColor.TabIndex = 2
        Me.toolTip1.SetToolTip(Me.pnlLabelColor, "Couleur du label")
        '
        'cbxLabelLocation
        '
        Me.cbxLabelLocation.FormattingEnabled = True
        Me.cbxLabelLocation.Location = New System.Drawing.Point(157, 17)
        Me.cbxLabelLocation.Name = "cbxLabelLocation"
        Me.cbxLabelLocation.Size = New System.Drawing.Size(51, 21)
        Me.cbxLabelLocation.TabIndex = 8
        '
        'lblPlaceEtiquette
        '
        Me.lblPlaceEtiquette.AutoSize = True
        Me.lblPlaceEtiquette.Location = New System.Drawing.Point(22, 20)
        Me.lblPlaceEtiquette.Name = "lblPlaceEtiquette"
        Me.lblPlaceEtiquette.Size = New System.Drawing.Size(71, 13)
        Me.lblPlaceEtiquette.TabIndex = 7
        Me.lblPlaceEtiquette.Text = "Emplacement"
        '
        'btnLabelFont
        '
        Me.btnLabelFont.ImageKey = "Font.bmp"
        Me.btnLabelFont.ImageList = Me.imageList1
        Me.btnLabelFont.Location = New System.Drawing.Point(157, 60)
        Me.btnLabelFont.Name = "btnLabelFont"
        Me.btnLabelFont.Size = New System.Drawing.Size(25, 23)
        Me.btnLabelFont.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnLabelFont, "Font du label")
        Me.btnLabelFont.UseVisualStyleBackColor = True
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.imageList1.Images.SetKeyName(0, "MazeCopyExercise.bmp")
        Me.imageList1.Images.SetKeyName(1, "MazeCopySolution.bmp")
        Me.imageList1.Images.SetKeyName(2, "MazeDelete.bmp")
        Me.imageList1.Images.SetKeyName(3, "MazeExercise.bmp")
        Me.imageList1.Images.SetKeyName(4, "MazeGenerateAll.bmp")
        Me.imageList1.Images.SetKeyName(5, "MazeGenerateItem.bmp")
        Me.imageList1.Images.SetKeyName(6, "MazeMark.bmp")
        Me.imageList1.Images.SetKeyName(7, "MazeNew.bmp")
        Me.imageList1.Images.SetKeyName(8, "MazeRename.bmp")
        Me.imageList1.Images.SetKeyName(9, "MazeSolution.bmp")
        Me.imageList1.Images.SetKeyName(10, "ArrowUp.bmp")
        Me.imageList1.Images.SetKeyName(11, "ArrowDown.bmp")
        Me.imageList1.Images.SetKeyName(12, "ArrowLeft.bmp")
        Me.imageList1.Images.SetKeyName(13, "ArrowRight.bmp")
        Me.imageList1.Images.SetKeyName(14, "PageSetup.bmp")
        Me.imageList1.Images.SetKeyName(15, "Font.bmp")
        Me.imageList1.Images.SetKeyName(16, "Footer.bmp")
        Me.imageList1.Images.SetKeyName(17, "Header.bmp")
        '
        'btnFooter
        '
        Me.btnFooter.ImageKey = "Footer.bmp"
        Me.btnFooter.ImageList = Me.imageList1
        Me.btnFooter.Location = New System.Drawing.Point(68, 19)
        Me.btnFooter.Name = "btnFooter"
        Me.btnFooter.Size = New System.Drawing.Size(25, 24)
        Me.btnFooter.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnFooter, "Editer le pied de page")
        Me.btnFooter.UseVisualStyleBackColor = True
        '
        'btnHeader
        '
        Me.btnHeader.ImageKey = "Header.bmp"
        Me.btnHeader.ImageList = Me.imageList1
        Me.btnHeader.Location = New System.Drawing.Point(37, 19)
        Me.btnHeader.Name = "btnHeader"
        Me.btnHeader.Size = New System.Drawing.Size(25, 24)
        Me.btnHeader.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnHeader, "Editer l'en-tête de page")
        Me.btnHeader.UseVisualStyleBackColor = True
        '
        'btnPageSetup
        '
        Me.btnPageSetup.ImageKey = "PageSetup.bmp"
        Me.btnPageSetup.ImageList = Me.imageList1
        Me.btnPageSetup.Location = New System.Drawing.Point(6, 19)
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.Size = New System.Drawing.Size(25, 24)
        Me.btnPageSetup.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnPageSetup, "Editer la page")
        Me.btnPageSetup.UseVisualStyleBackColor = True
        '
        'gbxCarre
        '
        Me.gbxCarre.Controls.Add(Me.lblNbMax)
        Me.gbxCarre.Controls.Add(Me.btnMazeNew)
        Me.gbxCarre.Controls.Add(Me.lblSize)
        Me.gbxCarre.Controls.Add(Me.btnMazeRename)
        Me.gbxCarre.Controls.Add(Me.btnMazeDelete)
        Me.gbxCarre.Controls.Add(Me.tabControl1)
        Me.gbxCarre.Controls.Add(Me.btnMazeDown)
        Me.gbxCarre.Controls.Add(Me.chbNewRow)
        Me.gbxCarre.Controls.Add(Me.lblTailleCarre)
        Me.gbxCarre.Controls.Add(Me.btnMazeUp)
        Me.gbxCarre.Controls.Add(Me.lblNbMin)
        Me.gbxCarre.Controls.Add(Me.nudMazeCount)
        Me.gbxCarre.Controls.Add(Me.lbxMaze)
        Me.gbxCarre.Controls.Add(Me.nudMazeWidth)
        Me.gbxCarre.Controls.Add(Me.nudCellSize)
        Me.gbxCarre.Controls.Add(Me.nudNumMin)
        Me.gbxCarre.Controls.Add(Me.nudNumMax)
        Me.gbxCarre.Controls.Add(Me.lblQuantite)
        Me.gbxCarre.Location = New System.Drawing.Point(12, 162)
        Me.gbxCarre.Name = "gbxCarre"
        Me.gbxCarre.Size = New System.Drawing.Size(226, 454)
        Me.gbxCarre.TabIndex = 4
        Me.gbxCarre.TabStop = False
        Me.gbxCarre.Text = "carré"
        '
        'lblNbMax
        '
        Me.lblNbMax.AutoSize = True
        Me.lblNbMax.Location = New System.Drawing.Point(10, 247)
        Me.lblNbMax.Name = "lblNbMax"
        Me.lblNbMax.Size = New System.Drawing.Size(158, 13)
        Me.lblNbMax.TabIndex = 13
        Me.lblNbMax.Text = "Taille maximale du N&ombre cible"
        '
        'btnMazeNew
        '
        Me.btnMazeNew.ImageKey = "MazeNew.bmp"
        Me.btnMazeNew.ImageList = Me.imageList1
        Me.btnMazeNew.Location = New System.Drawing.Point(189, 19)
        Me.btnMazeNew.Name = "btnMazeNew"
        Me.btnMazeNew.Size = New System.Drawing.Size(25, 24)
        Me.btnMazeNew.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnMazeNew, "Ajouter un nouvel item")
        Me.btnMazeNew.UseVisualStyleBackColor = True
        '
        'btnMazeRename
        '
        Me.btnMazeRename.ImageKey = "MazeRename.bmp"
        Me.btnMazeRename.ImageList = Me.imageList1
        Me.btnMazeRename.Location = New System.Drawing.Point(189, 89)
        Me.btnMazeRename.Name = "btnMazeRename"
        Me.btnMazeRename.Size = New System.Drawing.Size(25, 24)
        Me.btnMazeRename.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnMazeRename, "Editer le nom de l'item sélectionné")
        Me.btnMazeRename.UseVisualStyleBackColor = True
        '
        'btnMazeDelete
        '
        Me.btnMazeDelete.ImageKey = "MazeDelete.bmp"
        Me.btnMazeDelete.ImageList = Me.imageList1
        Me.btnMazeDelete.Location = New System.Drawing.Point(189, 54)
        Me.btnMazeDelete.Name = "btnMazeDelete"
        Me.btnMazeDelete.Size = New System.Drawing.Size(25, 24)
        Me.btnMazeDelete.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnMazeDelete, "Supprimer l'item sélectionné")
        Me.btnMazeDelete.UseVisualStyleBackColor = True
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabSolution)
        Me.tabControl1.ImageList = Me.imageList1
        Me.tabControl1.Location = New System.Drawing.Point(9, 303)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(209, 140)
        Me.tabControl1.TabIndex = 5
        '
        'tabPage1
        '
        Me.tabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage1.Controls.Add(Me.btnExerciceCibleFont)
        Me.tabPage1.Controls.Add(Me.pnlExerciceCibleColor)
        Me.tabPage1.Controls.Add(Me.chbExerciceShowCible)
        Me.tabPage1.Controls.Add(Me.pnlExerciseNumberColor)
        Me.tabPage1.Controls.Add(Me.btnExerciseNumberFont)
        Me.tabPage1.Controls.Add(Me.chbExerciseShowWalls)
        Me.tabPage1.Controls.Add(Me.chbExerciseShowNumbers)
        Me.tabPage1.Controls.Add(Me.btnExerciseSolutionFont)
        Me.tabPage1.Controls.Add(Me.pnlExerciseSolutionColor)
        Me.tabPage1.Controls.Add(Me.nudExerciseWallWidth)
        Me.tabPage1.Controls.Add(Me.chbExerciseShowSolution)
        Me.tabPage1.Controls.Add(Me.lblEpaisseurGrilleExo)
        Me.tabPage1.ImageKey = "MazeExercise.bmp"
        Me.tabPage1.Location = New System.Drawing.Point(4, 23)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage1.Size = New System.Drawing.Size(201, 113)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Exercise"
        '
        'btnExerciceCibleFont
        '
        Me.btnExerciceCibleFont.ImageKey = "Font.bmp"
        Me.btnExerciceCibleFont.ImageList = Me.imageList1
        Me.btnExerciceCibleFont.Location = New System.Drawing.Point(112, 53)
        Me.btnExerciceCibleFont.Name = "btnExerciceCibleFont"
        Me.btnExerciceCibleFont.Size = New System.Drawing.Size(25, 23)
        Me.btnExerciceCibleFont.TabIndex = 13
        Me.toolTip1.SetToolTip(Me.btnExerciceCibleFont, "Font pour le nombre cible")
        Me.btnExerciceCibleFont.UseVisualStyleBackColor = True
        '
        'pnlExerciceCibleColor
        '
        Me.pnlExerciceCibleColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlExerciceCibleColor.Location = New System.Drawing.Point(142, 56)
        Me.pnlExerciceCibleColor.Name = "pnlExerciceCibleColor"
        Me.pnlExerciceCibleColor.Size = New System.Drawing.Size(19, 19)
        Me.pnlExerciceCibleColor.TabIndex = 14
        Me.toolTip1.SetToolTip(Me.pnlExerciceCibleColor, "Couleur pour le nombre cible")
        '
        'chbExerciceShowCible
        '
        Me.chbExerciceShowCible.AutoSize = True
        Me.chbExerciceShowCible.Checked = True
        Me.chbExerciceShowCible.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbExerciceShowCible.Location = New System.Drawing.Point(7, 56)
        Me.chbExerciceShowCible.Name = "chbExerciceShowCible"
        Me.chbExerciceShowCible.Size = New System.Drawing.Size(88, 17)
        Me.chbExerciceShowCible.TabIndex = 12
        Me.chbExerciceShowCible.Text = "Nombre cible"
        Me.chbExerciceShowCible.UseVisualStyleBackColor = True
        '
        'btnExerciseNumberFont
        '
        Me.btnExerciseNumberFont.ImageKey = "Font.bmp"
        Me.btnExerciseNumberFont.ImageList = Me.imageList1
        Me.btnExerciseNumberFont.Location = New System.Drawing.Point(112, 7)
        Me.btnExerciseNumberFont.Name = "btnExerciseNumberFont"
        Me.btnExerciseNumberFont.Size = New System.Drawing.Size(25, 23)
        Me.btnExerciseNumberFont.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnExerciseNumberFont, "Font pour les nombres")
        Me.btnExerciseNumberFont.UseVisualStyleBackColor = True
        '
        'btnExerciseSolutionFont
        '
        Me.btnExerciseSolutionFont.ImageKey = "Font.bmp"
        Me.btnExerciseSolutionFont.ImageList = Me.imageList1
        Me.btnExerciseSolutionFont.Location = New System.Drawing.Point(112, 30)
        Me.btnExerciseSolutionFont.Name = "btnExerciseSolutionFont"
        Me.btnExerciseSolutionFont.Size = New System.Drawing.Size(25, 23)
        Me.btnExerciseSolutionFont.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnExerciseSolutionFont, "Font pour les nombres de la solution ")
        Me.btnExerciseSolutionFont.UseVisualStyleBackColor = True
        '
        'tabSolution
        '
        Me.tabSolution.BackColor = System.Drawing.SystemColors.Control
        Me.tabSolution.Controls.Add(Me.pnlSolutionCibleColor)
        Me.tabSolution.Controls.Add(Me.btnSolutionCibleFont)
        Me.tabSolution.Controls.Add(Me.chbSolutionShowCible)
        Me.tabSolution.Controls.Add(Me.pnlSolutionNumberColor)
        Me.tabSolution.Controls.Add(Me.chbSolutionShowNumbers)
        Me.tabSolution.Controls.Add(Me.chbSolutionShowWalls)
        Me.tabSolution.Controls.Add(Me.pnlSolutionSolutionColor)
        Me.tabSolution.Controls.Add(Me.nudSolutionWallWidth)
        Me.tabSolution.Controls.Add(Me.chbSolutionShowSolution)
        Me.tabSolution.Controls.Add(Me.lblEpaisseurGrilleSoluce)
        Me.tabSolution.Controls.Add(Me.btnSolutionNumberFont)
        Me.tabSolution.Controls.Add(Me.btnSolutionSolutionFont)
        Me.tabSolution.ImageKey = "MazeSolution.bmp"
        Me.tabSolution.Location = New System.Drawing.Point(4, 23)
        Me.tabSolution.Name = "tabSolution"
        Me.tabSolution.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSolution.Size = New System.Drawing.Size(201, 113)
        Me.tabSolution.TabIndex = 1
        Me.tabSolution.Text = "Solution"
        '
        'pnlSolutionCibleColor
        '
        Me.pnlSolutionCibleColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSolutionCibleColor.Location = New System.Drawing.Point(142, 56)
        Me.pnlSolutionCibleColor.Name = "pnlSolutionCibleColor"
        Me.pnlSolutionCibleColor.Size = New System.Drawing.Size(19, 19)
        Me.pnlSolutionCibleColor.TabIndex = 14
        Me.toolTip1.SetToolTip(Me.pnlSolutionCibleColor, "Couleur du nombre cible")
        '
        'btnSolutionCibleFont
        '
        Me.btnSolutionCibleFont.ImageKey = "Font.bmp"
        Me.btnSolutionCibleFont.ImageList = Me.imageList1
        Me.btnSolutionCibleFont.Location = New System.Drawing.Point(112, 53)
        Me.btnSolutionCibleFont.Name = "btnSolutionCibleFont"
        Me.btnSolutionCibleFont.Size = New System.Drawing.Size(25, 23)
        Me.btnSolutionCibleFont.TabIndex = 16
        Me.toolTip1.SetToolTip(Me.btnSolutionCibleFont, "Font du nombre cible")
        Me.btnSolutionCibleFont.UseVisualStyleBackColor = True
        '
        'chbSolutionShowCible
        '
        Me.chbSolutionShowCible.AutoSize = True
        Me.chbSolutionShowCible.Checked = True
        Me.chbSolutionShowCible.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSolutionShowCible.Location = New System.Drawing.Point(7, 56)
        Me.chbSolutionShowCible.Name = "chbSolutionShowCible"
        Me.chbSolutionShowCible.Size = New System.Drawing.Size(88, 17)
        Me.chbSolutionShowCible.TabIndex = 15
        Me.chbSolutionShowCible.Text = "Nombre cible"
        Me.chbSolutionShowCible.UseVisualStyleBackColor = True
        '
        'pnlSolutionNumberColor
        '
        Me.pnlSolutionNumberColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSolutionNumberColor.Location = New System.Drawing.Point(142, 8)
        Me.pnlSolutionNumberColor.Name = "pnlSolutionNumberColor"
        Me.pnlSolutionNumberColor.Size = New System.Drawing.Size(19, 19)
        Me.pnlSolutionNumberColor.TabIndex = 2
        Me.toolTip1.SetToolTip(Me.pnlSolutionNumberColor, "Couleur pour les nombres")
        '
        'chbSolutionShowNumbers
        '
        Me.chbSolutionShowNumbers.AutoSize = True
        Me.chbSolutionShowNumbers.Checked = True
        Me.chbSolutionShowNumbers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSolutionShowNumbers.Location = New System.Drawing.Point(7, 10)
        Me.chbSolutionShowNumbers.Name = "chbSolutionShowNumbers"
        Me.chbSolutionShowNumbers.Size = New System.Drawing.Size(67, 17)
        Me.chbSolutionShowNumbers.TabIndex = 0
        Me.chbSolutionShowNumbers.Text = "Exercice"
        Me.chbSolutionShowNumbers.UseVisualStyleBackColor = True
        '
        'chbSolutionShowWalls
        '
        Me.chbSolutionShowWalls.AutoSize = True
        Me.chbSolutionShowWalls.Location = New System.Drawing.Point(6, 90)
        Me.chbSolutionShowWalls.Name = "chbSolutionShowWalls"
        Me.chbSolutionShowWalls.Size = New System.Drawing.Size(49, 17)
        Me.chbSolutionShowWalls.TabIndex = 9
        Me.chbSolutionShowWalls.Text = "Grille"
        Me.chbSolutionShowWalls.UseVisualStyleBackColor = True
        '
        'pnlSolutionSolutionColor
        '
        Me.pnlSolutionSolutionColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSolutionSolutionColor.Location = New System.Drawing.Point(142, 32)
        Me.pnlSolutionSolutionColor.Name = "pnlSolutionSolutionColor"
        Me.pnlSolutionSolutionColor.Size = New System.Drawing.Size(19, 19)
        Me.pnlSolutionSolutionColor.TabIndex = 2
        Me.toolTip1.SetToolTip(Me.pnlSolutionSolutionColor, "Couleur pour les nombres de la solution")
        '
        'nudSolutionWallWidth
        '
        Me.nudSolutionWallWidth.Location = New System.Drawing.Point(142, 88)
        Me.nudSolutionWallWidth.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudSolutionWallWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSolutionWallWidth.Name = "nudSolutionWallWidth"
        Me.nudSolutionWallWidth.Size = New System.Drawing.Size(35, 20)
        Me.nudSolutionWallWidth.TabIndex = 11
        Me.nudSolutionWallWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chbSolutionShowSolution
        '
        Me.chbSolutionShowSolution.AutoSize = True
        Me.chbSolutionShowSolution.Checked = True
        Me.chbSolutionShowSolution.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSolutionShowSolution.Location = New System.Drawing.Point(7, 33)
        Me.chbSolutionShowSolution.Name = "chbSolutionShowSolution"
        Me.chbSolutionShowSolution.Size = New System.Drawing.Size(64, 17)
        Me.chbSolutionShowSolution.TabIndex = 0
        Me.chbSolutionShowSolution.Text = "Solution"
        Me.chbSolutionShowSolution.UseVisualStyleBackColor = True
        '
        'lblEpaisseurGrilleSoluce
        '
        Me.lblEpaisseurGrilleSoluce.AutoSize = True
        Me.lblEpaisseurGrilleSoluce.Location = New System.Drawing.Point(83, 92)
        Me.lblEpaisseurGrilleSoluce.Name = "lblEpaisseurGrilleSoluce"
        Me.lblEpaisseurGrilleSoluce.Size = New System.Drawing.Size(53, 13)
        Me.lblEpaisseurGrilleSoluce.TabIndex = 10
        Me.lblEpaisseurGrilleSoluce.Text = "Epaisseur"
        '
        'btnSolutionNumberFont
        '
        Me.btnSolutionNumberFont.ImageKey = "Font.bmp"
        Me.btnSolutionNumberFont.ImageList = Me.imageList1
        Me.btnSolutionNumberFont.Location = New System.Drawing.Point(112, 7)
        Me.btnSolutionNumberFont.Name = "btnSolutionNumberFont"
        Me.btnSolutionNumberFont.Size = New System.Drawing.Size(25, 23)
        Me.btnSolutionNumberFont.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnSolutionNumberFont, "Font pour les nombres")
        Me.btnSolutionNumberFont.UseVisualStyleBackColor = True
        '
        'btnSolutionSolutionFont
        '
        Me.btnSolutionSolutionFont.ImageKey = "Font.bmp"
        Me.btnSolutionSolutionFont.ImageList = Me.imageList1
        Me.btnSolutionSolutionFont.Location = New System.Drawing.Point(112, 30)
        Me.btnSolutionSolutionFont.Name = "btnSolutionSolutionFont"
        Me.btnSolutionSolutionFont.Size = New System.Drawing.Size(25, 23)
        Me.btnSolutionSolutionFont.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnSolutionSolutionFont, "Font pour les nombres de la solution ")
        Me.btnSolutionSolutionFont.UseVisualStyleBackColor = True
        '
        'btnMazeDown
        '
        Me.btnMazeDown.ImageKey = "ArrowDown.bmp"
        Me.btnMazeDown.ImageList = Me.imageList1
        Me.btnMazeDown.Location = New System.Drawing.Point(145, 76)
        Me.btnMazeDown.Name = "btnMazeDown"
        Me.btnMazeDown.Size = New System.Drawing.Size(25, 24)
        Me.btnMazeDown.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnMazeDown, "Déplacer la selection vers le bas")
        Me.btnMazeDown.UseVisualStyleBackColor = True
        '
        'chbNewRow
        '
        Me.chbNewRow.AutoSize = True
        Me.chbNewRow.Location = New System.Drawing.Point(9, 120)
        Me.chbNewRow.Name = "chbNewRow"
        Me.chbNewRow.Size = New System.Drawing.Size(93, 17)
        Me.chbNewRow.TabIndex = 10
        Me.chbNewRow.Text = "Nouvelle ligne"
        Me.toolTip1.SetToolTip(Me.chbNewRow, "Aller à la ligne")
        Me.chbNewRow.UseVisualStyleBackColor = True
        '
        'btnMazeUp
        '
        Me.btnMazeUp.ImageKey = "ArrowUp.bmp"
        Me.btnMazeUp.ImageList = Me.imageList1
        Me.btnMazeUp.Location = New System.Drawing.Point(145, 36)
        Me.btnMazeUp.Name = "btnMazeUp"
        Me.btnMazeUp.Size = New System.Drawing.Size(25, 24)
        Me.btnMazeUp.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.btnMazeUp, "Déplacer la selection vers le haut")
        Me.btnMazeUp.UseVisualStyleBackColor = True
        '
        'lbxMaze
        '
        Me.lbxMaze.FormattingEnabled = True
        Me.lbxMaze.Location = New System.Drawing.Point(6, 19)
        Me.lbxMaze.Name = "lbxMaze"
        Me.lbxMaze.Size = New System.Drawing.Size(133, 95)
        Me.lbxMaze.TabIndex = 0
        '
        'printPreviewControl1
        '
        Me.printPreviewControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.printPreviewControl1.Location = New System.Drawing.Point(244, 3)
        Me.printPreviewControl1.Name = "printPreviewControl1"
        Me.printPreviewControl1.Size = New System.Drawing.Size(426, 589)
        Me.printPreviewControl1.TabIndex = 3
        '
        'toolStrip1
        '
        Me.toolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbOpenFile, Me.tsbSaveFile, Me.tsbSaveFileAs, Me.toolStripSeparator3, Me.tsbMarkMaze, Me.tsbGenerateMazeItem, Me.tsbGenerateMazeAll, Me.toolStripSeparator1, Me.tsbExerciseMazeToClipboard, Me.tsbSolutionMazeToClipboard, Me.toolStripSeparator5, Me.tsbPrint, Me.toolStripSeparator2, Me.tsbPreview, Me.tsbPreviewZoom1, Me.tsbPreviewZoom2, Me.tsbPreviewZoom3, Me.tsbPreviewZoom4, Me.tsbPreviewZoom6, Me.tsCbxZoomFactor, Me.toolStripLabel1, Me.tsTbxPreviewPage, Me.tsbPreviewPagePlus, Me.tsbPreviewPageMinus, Me.toolStripSeparator4, Me.tsbWho})
        Me.toolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.toolStrip1.Name = "toolStrip1"
        Me.toolStrip1.Size = New System.Drawing.Size(593, 25)
        Me.toolStrip1.TabIndex = 0
        '
        'tsbOpenFile
        '
        Me.tsbOpenFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOpenFile.Image = My.Resources.Resources.Open
        Me.tsbOpenFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpenFile.Name = "tsbOpenFile"
        Me.tsbOpenFile.Size = New System.Drawing.Size(23, 22)
        Me.tsbOpenFile.Text = "Ouvrir le fichier"
        Me.tsbOpenFile.ToolTipText = "Ouvrir un carré"
        '
        'tsbSaveFile
        '
        Me.tsbSaveFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSaveFile.Image = My.Resources.Resources.Save
        Me.tsbSaveFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveFile.Name = "tsbSaveFile"
        Me.tsbSaveFile.Size = New System.Drawing.Size(23, 22)
        Me.tsbSaveFile.Text = "Sauver fichier"
        Me.tsbSaveFile.ToolTipText = "Sauver un carré"
        '
        'tsbSaveFileAs
        '
        Me.tsbSaveFileAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSaveFileAs.Image = My.Resources.Resources.SaveAs
        Me.tsbSaveFileAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveFileAs.Name = "tsbSaveFileAs"
        Me.tsbSaveFileAs.Size = New System.Drawing.Size(23, 22)
        Me.tsbSaveFileAs.Text = "Sauve le fichier sous"
        Me.tsbSaveFileAs.ToolTipText = "Sauver comme nouveau carré"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbMarkMaze
        '
        Me.tsbMarkMaze.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMarkMaze.Image = My.Resources.Resources.MazeMark
        Me.tsbMarkMaze.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMarkMaze.Name = "tsbMarkMaze"
        Me.tsbMarkMaze.Size = New System.Drawing.Size(23, 22)
        Me.tsbMarkMaze.Text = "Marque"
        Me.tsbMarkMaze.ToolTipText = "Basculer la marque sur le premier carré de l'item sélectionné dans l'aperçu"
        '
        'tsbGenerateMazeItem
        '
        Me.tsbGenerateMazeItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbGenerateMazeItem.Image = My.Resources.Resources.MazeGenerateItem
        Me.tsbGenerateMazeItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerateMazeItem.Name = "tsbGenerateMazeItem"
        Me.tsbGenerateMazeItem.Size = New System.Drawing.Size(23, 22)
        Me.tsbGenerateMazeItem.Text = "Générer des carrés pour l'élément sélectionné"
        Me.tsbGenerateMazeItem.ToolTipText = "Générer un (des) carré(s) pour l'élément sélectionné"
        '
        'tsbGenerateMazeAll
        '
        Me.tsbGenerateMazeAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbGenerateMazeAll.Image = My.Resources.Resources.MazeGenerateAll
        Me.tsbGenerateMazeAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerateMazeAll.Name = "tsbGenerateMazeAll"
        Me.tsbGenerateMazeAll.Size = New System.Drawing.Size(23, 22)
        Me.tsbGenerateMazeAll.Text = "Générer des carrés pour tous les éléments"
        Me.tsbGenerateMazeAll.ToolTipText = "Générer un (de) nouveau(x) carré(s) pour tous les éléments"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbExerciseMazeToClipboard
        '
        Me.tsbExerciseMazeToClipboard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExerciseMazeToClipboard.Image = My.Resources.Resources.MazeCopyExercise
        Me.tsbExerciseMazeToClipboard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExerciseMazeToClipboard.Name = "tsbExerciseMazeToClipboard"
        Me.tsbExerciseMazeToClipboard.Size = New System.Drawing.Size(23, 22)
        Me.tsbExerciseMazeToClipboard.Text = "Copier dans le presse-papier le carré actuel"
        Me.tsbExerciseMazeToClipboard.ToolTipText = "Copier le premier ""exercice"" carré de l'élément sélectionné dans le presse-papier"
        '
        'tsbSolutionMazeToClipboard
        '
        Me.tsbSolutionMazeToClipboard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSolutionMazeToClipboard.Image = My.Resources.Resources.MazeCopySolution
        Me.tsbSolutionMazeToClipboard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSolutionMazeToClipboard.Name = "tsbSolutionMazeToClipboard"
        Me.tsbSolutionMazeToClipboard.Size = New System.Drawing.Size(23, 22)
        Me.tsbSolutionMazeToClipboard.Text = "Copier le premier ""carré-Solution"" dans le presse-papier"
        Me.tsbSolutionMazeToClipboard.ToolTipText = "Copier le premier ""carré-Solution"" de l'élément sélectionné dans le presse-papier"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = My.Resources.Resources.Print
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(23, 22)
        Me.tsbPrint.Text = "Imprimer"
        Me.tsbPrint.ToolTipText = "Imprimer le(s) carré(s)"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbPreview
        '
        Me.tsbPreview.Checked = True
        Me.tsbPreview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreview.Image = My.Resources.Resources.Preview
        Me.tsbPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreview.Name = "tsbPreview"
        Me.tsbPreview.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreview.Text = "Aperçu"
        Me.tsbPreview.ToolTipText = "Basculer l'aperçu"
        '
        'tsbPreviewZoom1
        '
        Me.tsbPreviewZoom1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreviewZoom1.Image = My.Resources.Resources.PreviewZoom1
        Me.tsbPreviewZoom1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreviewZoom1.Name = "tsbPreviewZoom1"
        Me.tsbPreviewZoom1.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreviewZoom1.Text = "Une page"
        Me.tsbPreviewZoom1.ToolTipText = "Montrer une page"
        '
        'tsbPreviewZoom2
        '
        Me.tsbPreviewZoom2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreviewZoom2.Image = My.Resources.Resources.PreviewZoom2
        Me.tsbPreviewZoom2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreviewZoom2.Name = "tsbPreviewZoom2"
        Me.tsbPreviewZoom2.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreviewZoom2.Text = "Deux pages"
        Me.tsbPreviewZoom2.ToolTipText = "Montrer 2 pages"
        '
        'tsbPreviewZoom3
        '
        Me.tsbPreviewZoom3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreviewZoom3.Image = My.Resources.Resources.PreviewZoom3
        Me.tsbPreviewZoom3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreviewZoom3.Name = "tsbPreviewZoom3"
        Me.tsbPreviewZoom3.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreviewZoom3.Text = "Trois pages"
        Me.tsbPreviewZoom3.ToolTipText = "Montrer 3 pages"
        '
        'tsbPreviewZoom4
        '
        Me.tsbPreviewZoom4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreviewZoom4.Image = My.Resources.Resources.PreviewZoom4
        Me.tsbPreviewZoom4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreviewZoom4.Name = "tsbPreviewZoom4"
        Me.tsbPreviewZoom4.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreviewZoom4.Text = "Quatre pages"
        Me.tsbPreviewZoom4.ToolTipText = "Montrer 4 pages"
        '
        'tsbPreviewZoom6
        '
        Me.tsbPreviewZoom6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreviewZoom6.Image = My.Resources.Resources.PreviewZoom6
        Me.tsbPreviewZoom6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreviewZoom6.Name = "tsbPreviewZoom6"
        Me.tsbPreviewZoom6.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreviewZoom6.Text = "Six pages"
        Me.tsbPreviewZoom6.ToolTipText = "Montrer 6 pages"
        '
        'tsCbxZoomFactor
        '
        Me.tsCbxZoomFactor.DropDownHeight = 200
        Me.tsCbxZoomFactor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tsCbxZoomFactor.DropDownWidth = 50
        Me.tsCbxZoomFactor.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tsCbxZoomFactor.IntegralHeight = False
        Me.tsCbxZoomFactor.Items.AddRange(New Object() {"Auto", "500%", "200%", "150%", "100%", "75%", "50%", "20%", "10%"})
        Me.tsCbxZoomFactor.Name = "tsCbxZoomFactor"
        Me.tsCbxZoomFactor.Size = New System.Drawing.Size(75, 25)
        Me.tsCbxZoomFactor.ToolTipText = "Zoom facteur"
        '
        'toolStripLabel1
        '
        Me.toolStripLabel1.Name = "toolStripLabel1"
        Me.toolStripLabel1.Size = New System.Drawing.Size(33, 22)
        Me.toolStripLabel1.Text = "Page"
        '
        'tsTbxPreviewPage
        '
        Me.tsTbxPreviewPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsTbxPreviewPage.Name = "tsTbxPreviewPage"
        Me.tsTbxPreviewPage.ReadOnly = True
        Me.tsTbxPreviewPage.Size = New System.Drawing.Size(25, 25)
        Me.tsTbxPreviewPage.Text = "1"
        Me.tsTbxPreviewPage.ToolTipText = "Première page visible"
        '
        'tsbPreviewPagePlus
        '
        Me.tsbPreviewPagePlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreviewPagePlus.Image = My.Resources.Resources.Plus
        Me.tsbPreviewPagePlus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreviewPagePlus.Name = "tsbPreviewPagePlus"
        Me.tsbPreviewPagePlus.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreviewPagePlus.Text = "+"
        Me.tsbPreviewPagePlus.ToolTipText = "Page suivante"
        '
        'tsbPreviewPageMinus
        '
        Me.tsbPreviewPageMinus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreviewPageMinus.Image = My.Resources.Resources.Minus
        Me.tsbPreviewPageMinus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreviewPageMinus.Name = "tsbPreviewPageMinus"
        Me.tsbPreviewPageMinus.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreviewPageMinus.Text = "-"
        Me.tsbPreviewPageMinus.ToolTipText = "Page précédente"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbWho
        '
        Me.tsbWho.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbWho.Image = My.Resources.Resources.Who
        Me.tsbWho.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWho.Name = "tsbWho"
        Me.tsbWho.Size = New System.Drawing.Size(23, 22)
        Me.tsbWho.Text = "A propos"
        Me.tsbWho.ToolTipText = "A propos"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 653)
        Me.Controls.Add(Me.toolStripContainer1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 10)
        Me.MinimumSize = New System.Drawing.Size(690, 687)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Carrés magiques"
        CType(Me.nudMazeWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNumMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNumMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCellSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMazeCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudExerciseWallWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.toolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.toolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.toolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.toolStripContainer1.ResumeLayout(False)
        Me.toolStripContainer1.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.gbxEtiquette.ResumeLayout(False)
        Me.gbxEtiquette.PerformLayout()
        Me.gbxCarre.ResumeLayout(False)
        Me.gbxCarre.PerformLayout()
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        Me.tabSolution.ResumeLayout(False)
        Me.tabSolution.PerformLayout()
        CType(Me.nudSolutionWallWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.toolStrip1.ResumeLayout(False)
        Me.toolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private lblSize As System.Windows.Forms.Label
    Friend WithEvents nudMazeWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudNumMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudNumMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCellSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbExerciseShowSolution As System.Windows.Forms.CheckBox
    Private lblTailleCarre As System.Windows.Forms.Label
    Private lblNbMin As System.Windows.Forms.Label
    Friend WithEvents btnExerciseNumberFont As System.Windows.Forms.Button
    Friend WithEvents pnlExerciseNumberColor As System.Windows.Forms.Panel
    Friend WithEvents btnExerciseSolutionFont As System.Windows.Forms.Button
    Friend WithEvents pnlExerciseSolutionColor As System.Windows.Forms.Panel
    Friend WithEvents chbExerciseShowNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents chbExerciseShowWalls As System.Windows.Forms.CheckBox
    Private lblEpaisseurGrilleExo As System.Windows.Forms.Label
    Friend WithEvents nudExerciseWallWidth As System.Windows.Forms.NumericUpDown
    Private toolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Private toolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbGenerateMazeAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents nudMazeCount As System.Windows.Forms.NumericUpDown
    Private lblQuantite As System.Windows.Forms.Label
    Friend WithEvents tsbExerciseMazeToClipboard As System.Windows.Forms.ToolStripButton
    Private printPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Private toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOpenFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSaveFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSaveFileAs As System.Windows.Forms.ToolStripButton
    Private gbxCarre As System.Windows.Forms.GroupBox
    Friend WithEvents btnMazeNew As System.Windows.Forms.Button
    Friend WithEvents lbxMaze As System.Windows.Forms.ListBox
    Friend WithEvents btnMazeUp As System.Windows.Forms.Button
    Friend WithEvents btnMazeDelete As System.Windows.Forms.Button
    Friend WithEvents btnMazeDown As System.Windows.Forms.Button
    Private imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents chbSolutionShowWalls As System.Windows.Forms.CheckBox
    Friend WithEvents chbSolutionShowSolution As System.Windows.Forms.CheckBox
    Private lblEpaisseurGrilleSoluce As System.Windows.Forms.Label
    Friend WithEvents nudSolutionWallWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlSolutionSolutionColor As System.Windows.Forms.Panel
    Friend WithEvents btnSolutionSolutionFont As System.Windows.Forms.Button
    Friend WithEvents chbSolutionShowNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents btnSolutionNumberFont As System.Windows.Forms.Button
    Friend WithEvents pnlSolutionNumberColor As System.Windows.Forms.Panel
    Private tabControl1 As System.Windows.Forms.TabControl
    Private tabPage1 As System.Windows.Forms.TabPage
    Private tabSolution As System.Windows.Forms.TabPage
    Friend WithEvents tsbPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbShowLabel As System.Windows.Forms.CheckBox
    Friend WithEvents chbNewRow As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLabelLocation As System.Windows.Forms.ComboBox
    Private lblPlaceEtiquette As System.Windows.Forms.Label
    Private groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPageSetup As System.Windows.Forms.Button
    Friend WithEvents btnFooter As System.Windows.Forms.Button
    Friend WithEvents btnHeader As System.Windows.Forms.Button
    Friend WithEvents chbShowSolutionPage As System.Windows.Forms.CheckBox
    Private gbxEtiquette As System.Windows.Forms.GroupBox
    Friend WithEvents chbShowNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents pnlLabelColor As System.Windows.Forms.Panel
    Friend WithEvents btnLabelFont As System.Windows.Forms.Button
    Friend WithEvents tsbGenerateMazeItem As System.Windows.Forms.ToolStripButton
    Private toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPreviewZoom1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPreviewZoom2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPreviewZoom3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPreviewZoom4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPreviewZoom6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsCbxZoomFactor As System.Windows.Forms.ToolStripComboBox
    Private tsTbxPreviewPage As System.Windows.Forms.ToolStripTextBox
    Private toolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbPreviewPagePlus As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPreviewPageMinus As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMazeRename As System.Windows.Forms.Button
    Friend WithEvents tsbMarkMaze As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSolutionMazeToClipboard As System.Windows.Forms.ToolStripButton
    Private toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private toolTip1 As System.Windows.Forms.ToolTip
    Private toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbWho As System.Windows.Forms.ToolStripButton
    Private lblNbMax As System.Windows.Forms.Label
    Friend WithEvents btnExerciceCibleFont As System.Windows.Forms.Button
    Friend WithEvents pnlExerciceCibleColor As System.Windows.Forms.Panel
    Friend WithEvents chbExerciceShowCible As System.Windows.Forms.CheckBox
    Friend WithEvents btnSolutionCibleFont As System.Windows.Forms.Button
    Friend WithEvents chbSolutionShowCible As System.Windows.Forms.CheckBox
    Friend WithEvents pnlSolutionCibleColor As System.Windows.Forms.Panel

End Class
