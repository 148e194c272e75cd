' Edits a document made of a shared page layout and a list of maze items, shows the selected item
' in the maze, exercise and solution groups, and renders every item through one PrintDocument that
' serves both the preview control and real printing. Control handlers write into the current item
' or the layout and then call ValueChanged, which marks the document modified, can rebuild the
' current item's maze controls, and refreshes the preview. While _boInitilizing is set, control
' events raised by code filling the controls do not mark changes or regenerate. Documents are read
' and written as XML with XmlSerializer. BeginPrint flattens all items into a print list, and
' PrintPage lays that list out row by row, keeping a cursor in fields from one page to the next.
#Region "Import"

Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.XPath
Imports CarreControl

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Constructors"

    ''' <summary>
    ''' The print-document handlers and the min/max number handlers are attached with AddHandler
    ''' after InitializeComponent. Designer assignments to those boxes therefore raise no handler.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler _prnDoc.BeginPrint, New System.Drawing.Printing.PrintEventHandler(AddressOf BeginPrint)
        AddHandler _prnDoc.PrintPage, New System.Drawing.Printing.PrintPageEventHandler(AddressOf PrintPage)
        ' The min and max boxes are wired here rather than with Handles. Their handlers carry the
        ' range check that keeps the minimum below the maximum.
        AddHandler nudNumMin.ValueChanged, New System.EventHandler(AddressOf nudNumMin_ValueChanged)
        AddHandler nudNumMax.ValueChanged, New System.EventHandler(AddressOf nudNumMax_ValueChanged)

        ' The default item is both the first list entry and the object the controls edit. Edits
        ' made before any file is opened therefore land in the document.
        _mazeParam.MazeList.Add(_currParam)
        ' Preview and printing share this document, so BeginPrint and PrintPage produce both the
        ' preview and the printed pages.
        printPreviewControl1.Document = _prnDoc
    End Sub

#End Region

#Region "Data members"

    ''' <summary>
    ''' Path of the current file. An empty path makes SaveToFile ask for a name.
    ''' </summary>
    Private _strFile As String = String.Empty
    ''' <summary>
    ''' Set by ValueChanged and cleared by SetFileNameAndTitle and at the end of Load. Closing and
    ''' opening ask to save only while it is set.
    ''' </summary>
    Private _boChanged As Boolean = False
    ''' <summary>
    ''' Starts true so that control events raised during Load are ignored. Load clears it once setup
    ''' is done.
    ''' </summary>
    Private _boInitilizing As Boolean = True
    Private _mazeParam As New MazeAppData
    ''' <summary>
    ''' Always one of the objects in _mazeParam.MazeList, held by reference. Edits through it change
    ''' the document directly.
    ''' </summary>
    Private _currParam As New MazeItemData
    Private _prnDoc As New Printing.PrintDocument
    ''' <summary>
    ''' Page number used for the page placeholder. BeginPrint sets it to 1 and each PrintPage call
    ''' adds one after drawing.
    ''' </summary>
    Private _iPrintPage As Integer = 0
    Private _iPrintIdentity As Integer = 0
    ''' <summary>
    ''' The date and time strings are captured once per job in BeginPrint, so every page of one job
    ''' shows the same moment.
    ''' </summary>
    Private _strPrintDateShort As String = String.Empty
    Private _strPrintDateLong As String = String.Empty
    Private _strPrintTimeShort As String = String.Empty
    Private _strPrintTimeLong As String = String.Empty
    ''' <summary>
    ''' Flat list of everything to print, built by BeginPrint and consumed in order by PrintPage.
    ''' </summary>
    Private _listPrint As New List(Of MazePrintData)
    ''' <summary>
    ''' Index of the next list entry to draw. It survives between PrintPage calls, so each page
    ''' resumes where the previous one stopped.
    ''' </summary>
    Private _iPrintCurrIdx As Integer = 0
    ''' <summary>
    ''' Turns true after the page that ends the exercise half. From then on the solution placeholder
    ''' is replaced with text instead of being removed.
    ''' </summary>
    Private _boPrintSolution As Boolean = False

#End Region

#Region "Form Eventhandler"

    ''' <summary>
    ''' Restores the window and the persisted toolbar states. It then fills the controls while
    ''' _boInitilizing is still true, so the setup does not count as an edit.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restore main window position and size 
        WindowState = CType(My.Settings.WindowState, FormWindowState)
        Left = My.Settings.WindowPosLeft
        Top = My.Settings.WindowPosTop
        Width = My.Settings.WindowSizeWidth
        Height = My.Settings.WindowSizeHeight

        ' Initialize controls
        cbxLabelLocation.DataSource = System.Enum.GetValues(GetType(ELabelLocation))
        tsbPreview.Checked = My.Settings.Preview
        ' On first run the open dialog starts in the application folder.
        If My.Settings.LastDir = String.Empty Then
            My.Settings.LastDir = Application.StartupPath
        End If
        tsbMarkMaze.Checked = My.Settings.MarkCurrentMaze
        ' Index 0 is the automatic zoom entry, as handled in tsCbxZoomFactor_SelectedIndexChanged.
        tsCbxZoomFactor.SelectedIndex = 0
        tsTbxPreviewPage.Text = "1"
        SetupTopLevelControls()
        _boInitilizing = False

        ' The preview is drawn once, after the flag is cleared, so it reflects the fully
        ' initialised controls.
        If My.Settings.Preview Then
            printPreviewControl1.InvalidatePreview()
        End If
        ' The freshly started document begins unmodified, whatever handlers ran during setup.
        _boChanged = False
    End Sub

    ''' <summary>
    ''' With unsaved changes, Yes saves to the current file, or asks for a name if there is none. A
    ''' failed or cancelled save cancels the close, No closes without saving, and Cancel keeps the
    ''' form open.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If _boChanged Then
            Dim dlgRes As DialogResult = MessageBox.Show("Sauvegarder les changements ?", Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
            If dlgRes = DialogResult.Yes Then
                If Not SaveToFile(_strFile) Then
                    e.Cancel = True
                End If
            ElseIf dlgRes = DialogResult.Cancel Then
                e.Cancel = True
            End If
        End If

        ' Save main window position and size 
        If Not e.Cancel Then
            My.Settings.WindowState = CInt(WindowState)
            My.Settings.WindowPosLeft = Left
            My.Settings.WindowPosTop = Top
            My.Settings.WindowSizeWidth = Width
            My.Settings.WindowSizeHeight = Height
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Copies the layout into its controls, then rebuilds the maze list. It must be called with at
    ''' least one item in MazeList, because it ends by selecting index 0.
    ''' </summary>
    Private Sub SetupTopLevelControls()
        chbShowSolutionPage.Checked = _mazeParam.Layout.ShowSolutionPage

        chbShowLabel.Checked = _mazeParam.Layout.Label.ShowLabel
        chbShowNumbers.Checked = _mazeParam.Layout.Label.ShowNumbers
        cbxLabelLocation.SelectedIndex = CInt(_mazeParam.Layout.Label.Location)
        pnlLabelColor.BackColor = _mazeParam.Layout.Label.Color
        HandleLabelControls()

        lbxMaze.Items.Clear()
        For idx As Integer = 0 To _mazeParam.MazeList.Count - 1
            ' Every item has GenerateMazeControls run before it is listed, before any printing or
            ' clipboard code reads its MazeControls.
            _mazeParam.MazeList(idx).GenerateMazeControls()
            lbxMaze.Items.Add(_mazeParam.MazeList(idx))
        Next
        ' Setting the index raises lbxMaze_SelectedIndexChanged, which points _currParam at the
        ' first item and fills the maze group from it.
        lbxMaze.SelectedIndex = 0
    End Sub

#End Region

#Region "Helper Fcts"

    ''' <summary>
    ''' Fills the maze, exercise and solution groups from _currParam. It sets _boInitilizing to
    ''' False at the end whatever it was on entry, so a caller that set the flag before selecting an
    ''' item has it cleared once this runs.
    ''' </summary>
    Private Sub SetMazeGroupControls()
        _boInitilizing = True

        chbNewRow.Checked = _currParam.NewRow

        nudMazeCount.Value = _currParam.Count
        nudMazeWidth.Value = _currParam.GenerationData.CarreWidth
        ' The min and max handlers skip their range check while _boInitilizing is set, so each item
        ' keeps its own range whatever the other control still shows. Values outside the controls'
        ' Minimum and Maximum make the assignment throw.
        nudNumMin.Value = _currParam.GenerationData.NumberMin
        nudNumMax.Value = _currParam.GenerationData.NumberMax
        ' The cell-size handler also copies the value to SolutionData.CellSize, so when this
        ' changes the control, both appearances of the item end up with the exercise cell size.
        nudCellSize.Value = _currParam.ExerciseData.CellSize

        chbExerciceShowCible.Checked = _currParam.ExerciseData.ShowCible
        pnlExerciceCibleColor.BackColor = _currParam.ExerciseData.CibleColor

        chbExerciseShowNumbers.Checked = _currParam.ExerciseData.ShowNumbers
        pnlExerciseNumberColor.BackColor = _currParam.ExerciseData.NumberColor

        chbExerciseShowSolution.Checked = _currParam.ExerciseData.ShowSolution
        pnlExerciseSolutionColor.BackColor = _currParam.ExerciseData.SolutionColor

        chbExerciseShowWalls.Checked = _currParam.ExerciseData.ShowWalls
        ' Wall widths are stored as whole numbers, so the NumericUpDown decimal goes through CInt
        ' in the handlers.
        nudExerciseWallWidth.Value = _currParam.ExerciseData.WallWidth

        chbSolutionShowCible.Checked = _currParam.SolutionData.ShowCible
        pnlSolutionCibleColor.BackColor = _currParam.SolutionData.CibleColor

        chbSolutionShowNumbers.Checked = _currParam.SolutionData.ShowNumbers
        pnlSolutionNumberColor.BackColor = _currParam.SolutionData.NumberColor

        chbSolutionShowSolution.Checked = _currParam.SolutionData.ShowSolution
        pnlSolutionSolutionColor.BackColor = _currParam.SolutionData.SolutionColor

        chbSolutionShowWalls.Checked = _currParam.SolutionData.ShowWalls
        nudSolutionWallWidth.Value = _currParam.SolutionData.WallWidth

        _boInitilizing = False
    End Sub

    ''' <summary>
    ''' Single path for every edit. Pass True only when the change affects the maze content (count,
    ''' width, number range) so the current item's maze controls are rebuilt. Appearance changes
    ''' pass False and only refresh the preview.
    ''' </summary>
    Private Sub ValueChanged(ByVal boRegenerate As Boolean)
        If _boInitilizing Then
            Return
        End If
        _boChanged = True
        If boRegenerate Then
            _currParam.GenerateMazeControls()
        End If
        If My.Settings.Preview Then
            printPreviewControl1.InvalidatePreview()
        End If
    End Sub

#End Region

#Region "Files Menu Eventhandler"

    ''' <summary>
    ''' Asks about unsaved changes the same way as closing: a failed or cancelled save aborts the
    ''' open. Then the chosen XML is read into a new MazeAppData, so a failed read leaves the
    ''' current document untouched.
    ''' </summary>
    Private Sub tsbOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpenFile.Click
        If _boChanged Then
            Dim dlgRes As DialogResult = MessageBox.Show("Sauvegarder les changements?", "Fichier ouvert", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
            If dlgRes = DialogResult.Yes Then
                If Not SaveToFile(_strFile) Then
                    Return
                End If
            ElseIf dlgRes = DialogResult.Cancel Then
                Return
            End If
        End If

        Dim openDlg As New OpenFileDialog()
        openDlg.Title = "Fichier ouvert"
        openDlg.Filter = "XML files|*.xml|Tous les fichiers (*.*)|*.*"
        openDlg.InitialDirectory = My.Settings.LastDir
        openDlg.Multiselect = False
        openDlg.ValidateNames = True

        If openDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor

            Dim bSuccess As Boolean
            Dim xmlMaze As New MazeAppData
            Dim rdr As System.IO.StreamReader = Nothing
            Dim strFile As String = openDlg.FileName
            bSuccess = True
            Try
                rdr = New System.IO.StreamReader(strFile)
                Dim serializer As New XmlSerializer(GetType(MazeAppData))
                xmlMaze = CType(serializer.Deserialize(rdr), MazeAppData)
                ' A file with no items gets one default item, because SetupTopLevelControls
                ' selects index 0.
                If xmlMaze.MazeList.Count = 0 Then
                    xmlMaze.MazeList.Add(New MazeItemData)
                End If
            Catch ex As Exception
                MessageBox.Show("Erreur lors de l'ouverture du fichier " & strFile & vbLf & vbLf & ex.Message, "Ouvrir le fichier", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                bSuccess = False
            Finally
                ' The reader is closed on both the success and the error path.
                If rdr IsNot Nothing Then
                    rdr.Close()
                End If
            End Try

            If bSuccess Then
                ' The order matters. The new data becomes the document, the controls are refilled,
                ' the preview goes back to page 1, and ValueChanged regenerates and redraws.
                ' SetFileNameAndTitle runs last so that it clears the modified flag ValueChanged
                ' just set.
                xmlMaze.GenerateMazeControls()
                _mazeParam = xmlMaze
                _boInitilizing = True
                SetupTopLevelControls()
                printPreviewControl1.StartPage = 0
                tsTbxPreviewPage.Text = (printPreviewControl1.StartPage + 1).ToString
                _boInitilizing = False
                ValueChanged(True)
                SetFileNameAndTitle(strFile)
            End If
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Records the path for later plain saves and remembers its folder for the next open dialog.
    ''' Updates the title and marks the document unmodified.
    ''' </summary>
    Private Sub SetFileNameAndTitle(ByVal strFileName As String)
        _strFile = strFileName
        My.Settings.LastDir = Path.GetDirectoryName(strFileName)
        Me.Text = Application.ProductName & " - " & System.IO.Path.GetFileName(strFileName)
        _boChanged = False
    End Sub

    ''' <summary>
    ''' Returns True only if the whole document was serialized. With an empty name it first asks for
    ''' one, and cancelling that dialog returns False without writing. On failure _strFile and the
    ''' modified flag stay as they were, so closing or opening aborts.
    ''' </summary>
    Private Function SaveToFile(ByVal strFileName As String) As Boolean
        Dim bSuccess As Boolean = True
        If strFileName = String.Empty Then
            Dim saveDlg As New SaveFileDialog()
            saveDlg.Title = "Sauvegarder le fichier"
            saveDlg.Filter = "XML files|*.xml"
            saveDlg.DefaultExt = "xml"
            saveDlg.ValidateNames = True
            If saveDlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Return False
            End If
            strFileName = saveDlg.FileName
        End If

        Cursor = Cursors.WaitCursor
        Dim wrt As System.IO.StreamWriter = Nothing
        Try
            ' StreamWriter creates the file or overwrites an existing one.
            wrt = New System.IO.StreamWriter(strFileName)
            Dim serializer As New XmlSerializer(GetType(MazeAppData))
            serializer.Serialize(wrt, _mazeParam)
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la sauvegarde des données dans " & strFileName & vbLf & vbLf & ex.Message, "Sauvegarder le fichier", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            bSuccess = False
        Finally
            If wrt IsNot Nothing Then
                wrt.Close()
            End If
        End Try
        If bSuccess Then
            SetFileNameAndTitle(strFileName)
        End If
        Cursor = Cursors.Default
        Return bSuccess
    End Function

    ''' <summary>
    ''' Save reuses the current path and falls back to the dialog when the document has none yet.
    ''' </summary>
    Private Sub tsbSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveFile.Click
        SaveToFile(_strFile)
    End Sub

    ''' <summary>
    ''' The empty name forces the save dialog, so the document can be written under a new path,
    ''' which then becomes current.
    ''' </summary>
    Private Sub tsbSaveFileAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveFileAs.Click
        SaveToFile(String.Empty)
    End Sub

#End Region

#Region "General Layout Eventhandler"

    ''' <summary>
    ''' Only OK writes the dialog's page parameters back into the layout and marks the document
    ''' changed. They set margins, header and footer offsets, and gaps used by PrintPage.
    ''' </summary>
    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        Dim pageDlg As New PageSetupDlg

        pageDlg.Parameter = _mazeParam.Layout.PageSetup
        If pageDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _mazeParam.Layout.PageSetup = pageDlg.Parameter
            ValueChanged(False)
        End If
    End Sub

    ''' <summary>
    ''' The editor is only given existing text, so an empty header leaves it with its own starting
    ''' content. The stored RTF may contain placeholders replaced at print time.
    ''' </summary>
    Private Sub btnHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHeader.Click
        Dim hdrDlg As New RtfEditor("En-tête")
        If _mazeParam.Layout.Header <> String.Empty Then
            hdrDlg.RichText = _mazeParam.Layout.Header
        End If

        If hdrDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _mazeParam.Layout.Header = hdrDlg.RichText
            ValueChanged(False)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the header. The footer is drawn at the bottom of each page in PrintPage.
    ''' </summary>
    Private Sub btnFooter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFooter.Click
        Dim fooDlg As New RtfEditor("Pied de page")
        If _mazeParam.Layout.Footer <> String.Empty Then
            fooDlg.RichText = _mazeParam.Layout.Footer
        End If

        If fooDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _mazeParam.Layout.Footer = fooDlg.RichText
            ValueChanged(False)
        End If
    End Sub

    ''' <summary>
    ''' Controls the second pass in BeginPrint and the page split at the half of the print list in
    ''' PrintPage.
    ''' </summary>
    Private Sub chbShowSolutionPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbShowSolutionPage.CheckedChanged
        _mazeParam.Layout.ShowSolutionPage = chbShowSolutionPage.Checked
        ValueChanged(False)
    End Sub

    ''' <summary>
    ''' The location applies to the label text, which carries the name and optionally copy numbers.
    ''' The combo is usable while either option is on.
    ''' </summary>
    Private Sub HandleLabelControls()
        cbxLabelLocation.Enabled = chbShowLabel.Checked OrElse chbShowNumbers.Checked
    End Sub

    Private Sub chbShowLabel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbShowLabel.CheckedChanged
        _mazeParam.Layout.Label.ShowLabel = chbShowLabel.Checked
        HandleLabelControls()
        ValueChanged(False)
    End Sub

    Private Sub chbShowNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbShowNumbers.CheckedChanged
        _mazeParam.Layout.Label.ShowNumbers = chbShowNumbers.Checked
        HandleLabelControls()
        ValueChanged(False)
    End Sub

    Private Sub cbxLabelLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLabelLocation.SelectedIndexChanged
        ' The index is cast straight to the enum; see the ordering rule at the combo's setup in
        ' Form1_Load.
        _mazeParam.Layout.Label.Location = CType(cbxLabelLocation.SelectedIndex, ELabelLocation)
        HandleLabelControls()
        ValueChanged(False)
    End Sub

    Private Sub btnLabelFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLabelFont.Click
        Dim fontDlg As New FontDialog

        fontDlg.Font = _mazeParam.Layout.Label.Font
        If fontDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _mazeParam.Layout.Label.Font = fontDlg.Font
            ValueChanged(False)
        End If
    End Sub

    ''' <summary>
    ''' The panel doubles as the colour swatch, so it is repainted with the chosen colour. The same
    ''' pattern is used by every colour panel below.
    ''' </summary>
    Private Sub pnlLabelColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlLabelColor.Click
        Dim colorDlg As New ColorDialog

        colorDlg.Color = _mazeParam.Layout.Label.Color
        colorDlg.FullOpen = True
        If colorDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _mazeParam.Layout.Label.Color = colorDlg.Color
            pnlLabelColor.BackColor = colorDlg.Color
            ValueChanged(False)
        End If
    End Sub

#End Region

#Region "Maze Group Eventhandler"

    ''' <summary>
    ''' Up is off on the first row and Down on the last. Delete needs at least two items, so the
    ''' list never becomes empty, which SetupTopLevelControls and printing rely on.
    ''' </summary>
    Private Sub HandleMazeListButtons()
        Dim selIdx As Integer = lbxMaze.SelectedIndex
        btnMazeUp.Enabled = selIdx > 0
        btnMazeDown.Enabled = selIdx < lbxMaze.Items.Count - 1
        btnMazeDelete.Enabled = lbxMaze.Items.Count() > 1
        btnMazeRename.Enabled = selIdx > -1
    End Sub

    ''' <summary>
    ''' Makes the selected item the one the groups edit. When marking is on, the preview is
    ''' refreshed because BeginPrint frames the selected item's first maze.
    ''' </summary>
    Private Sub lbxMaze_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxMaze.SelectedIndexChanged
        Dim idx As Integer = lbxMaze.SelectedIndex
        If idx >= 0 Then
            _currParam = TryCast(lbxMaze.Items(idx), MazeItemData)
            SetMazeGroupControls()
            If My.Settings.MarkCurrentMaze Then
                ValueChanged(False)
            End If
        End If
        HandleMazeListButtons()
    End Sub

    ''' <summary>
    ''' The new item starts with its default name for the rename dialog. Cancel discards it. It is
    ''' added to the list box and to MazeList at the end of both, keeping the two lists parallel,
    ''' and selecting it loads it into the controls.
    ''' </summary>
    Private Sub btnMazeNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMazeNew.Click
        Dim theMaze As New MazeItemData
        Dim renameDlg As New MazeRenameDlg
        renameDlg.Text = "Nouveau carré"
        renameDlg.MazeName = theMaze.Name
        If renameDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _boInitilizing = True
            theMaze.Name = renameDlg.MazeName
            lbxMaze.Items.Add(theMaze)
            _mazeParam.MazeList.Add(theMaze)
            lbxMaze.SelectedItem = theMaze
            _boInitilizing = False
            ValueChanged(False)
        End If
    End Sub

    ''' <summary>
    ''' lbxMaze.Items and MazeList hold the same objects in the same order, so every removal is
    ''' applied to both at the same index.
    ''' </summary>
    Private Sub btnMazeDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMazeDelete.Click
        Dim selIdx As Integer = lbxMaze.SelectedIndex
        If lbxMaze.Items.Count > 1 AndAlso selIdx >= 0 Then
            _boInitilizing = True
            ' The selection moves to a neighbour after removal so _currParam never points at the
            ' deleted item: the previous one, or the next one when the first is deleted. Example:
            ' deleting index 0 selects the former index 1, which is index 0 after removal.
            lbxMaze.Items.RemoveAt(selIdx)
            _mazeParam.MazeList.RemoveAt(selIdx)
            lbxMaze.SelectedIndex = selIdx + If(selIdx > 0, -1, 0)
            HandleMazeListButtons()
            _boInitilizing = False
            ValueChanged(False)
        End If
    End Sub

    ''' <summary>
    ''' Only the list box is touched, because MazeList holds the same object whose Name was just
    ''' changed. Inserting it again and removing the old entry refreshes the shown text. Example:
    ''' selIdx 2 inserts at 2, pushing the old entry to 3, selects 2, then removes 3.
    ''' </summary>
    Private Sub btnMazeRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMazeRename.Click
        Dim selIdx As Integer = lbxMaze.SelectedIndex
        If selIdx >= 0 Then
            Dim theMaze As MazeItemData = TryCast(lbxMaze.Items(selIdx), MazeItemData)
            Dim renameDlg As New MazeRenameDlg
            renameDlg.Text = "Renommer le carré"
            renameDlg.MazeName = theMaze.Name
            If renameDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                _boInitilizing = True
                theMaze.Name = renameDlg.MazeName
                lbxMaze.Items.Insert(selIdx, theMaze)
                lbxMaze.SelectedIndex = selIdx
                lbxMaze.Items.RemoveAt(selIdx + 1)
                HandleMazeListButtons()
                _boInitilizing = False
                ValueChanged(False)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Moves the item one place up in both lists. Example: selIdx 2 inserts a second reference at
    ''' 1, so the original sits at 3. Selecting 1 keeps _currParam on the moved item, then index 3
    ''' is removed.
    ''' </summary>
    Private Sub btnMazeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMazeUp.Click
        Dim selIdx As Integer = lbxMaze.SelectedIndex
        If selIdx > 0 Then
            Dim theMaze As MazeItemData = TryCast(lbxMaze.Items(selIdx), MazeItemData)
            _boInitilizing = True
            lbxMaze.Items.Insert(selIdx - 1, theMaze)
            _mazeParam.MazeList.Insert(selIdx - 1, theMaze)
            lbxMaze.SelectedIndex = selIdx - 1
            lbxMaze.Items.RemoveAt(selIdx + 1)
            _mazeParam.MazeList.RemoveAt(selIdx + 1)
            HandleMazeListButtons()
            _boInitilizing = False
            ValueChanged(False)
        End If
    End Sub

    Private Sub btnMazeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMazeDown.Click
        Dim selIdx As Integer = lbxMaze.SelectedIndex
        If selIdx < lbxMaze.Items.Count() - 1 Then
            Dim theMaze As MazeItemData = TryCast(lbxMaze.Items(selIdx), MazeItemData)
            _boInitilizing = True
            ' Moving down inserts after the next item and removes the original at selIdx before
            ' selecting the item at selIdx + 1, so _currParam never points at a neighbour. Example:
            ' selIdx 1 inserts at 3, removes 1, and the item ends at 2.
            lbxMaze.Items.Insert(selIdx + 2, theMaze)
            _mazeParam.MazeList.Insert(selIdx + 2, theMaze)
            lbxMaze.Items.RemoveAt(selIdx)
            _mazeParam.MazeList.RemoveAt(selIdx)
            lbxMaze.SelectedIndex = selIdx + 1
            HandleMazeListButtons()
            _boInitilizing = False
            ValueChanged(False)
        End If
    End Sub

    ''' <summary>
    ''' Makes the item's first copy start a fresh row in PrintPage. BeginPrint sets the flag only on
    ''' copy 0.
    ''' </summary>
    Private Sub chbNewRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNewRow.CheckedChanged
        _currParam.NewRow = chbNewRow.Checked
        ValueChanged(False)
    End Sub

    ''' <summary>
    ''' Changes the content of the item, so it passes True to rebuild the current item's maze
    ''' controls. The same holds for the width and the number range.
    ''' </summary>
    Private Sub nudMazeCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMazeCount.ValueChanged
        _currParam.Count = Convert.ToInt32(nudMazeCount.Value)
        ValueChanged(True)
    End Sub

    Private Sub nudMazeWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMazeWidth.ValueChanged
        _currParam.GenerationData.CarreWidth = Convert.ToInt32(nudMazeWidth.Value)
        ValueChanged(True)
    End Sub

    ''' <summary>
    ''' Outside initialisation, a maximum not above the minimum is reported and raised to minimum +
    ''' 1 (min 5, entered 5 → 6). That assignment raises this handler again, which passes the check,
    ''' so the value is stored and the item regenerated twice.
    ''' </summary>
    Private Sub nudNumMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not _boInitilizing AndAlso nudNumMax.Value <= nudNumMin.Value Then
            MessageBox.Show("La valeur maximale doit être supérieure à la valeur minimale.", "Valeur invalide ", MessageBoxButtons.OK)
            nudNumMax.Value = nudNumMin.Value + 1
        End If
        _currParam.GenerationData.NumberMax = Convert.ToInt32(nudNumMax.Value)
        ValueChanged(True)
    End Sub

    ''' <summary>
    ''' Mirror of the max handler: a minimum not below the maximum is lowered to maximum − 1 (max 7,
    ''' entered 7 → 6). The nested call stores the corrected value.
    ''' </summary>
    Private Sub nudNumMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not _boInitilizing AndAlso nudNumMin.Value >= nudNumMax.Value Then
            MessageBox.Show("La valeur minimale doit être inférieure à la valeur maximale.", "Valeur invalide ", MessageBoxButtons.OK)
            nudNumMin.Value = nudNumMax.Value - 1
        End If
        _currParam.GenerationData.NumberMin = Convert.ToInt32(nudNumMin.Value)
        ValueChanged(True)
    End Sub

    ''' <summary>
    ''' One box drives both appearances. BeginPrint sizes every control from ExerciseData.CellSize
    ''' for both passes anyway.
    ''' </summary>
    Private Sub nudCellSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCellSize.ValueChanged
        _currParam.ExerciseData.CellSize = Convert.ToInt32(nudCellSize.Value)
        _currParam.SolutionData.CellSize = Convert.ToInt32(nudCellSize.Value)
        ValueChanged(False)
    End Sub
#End Region

#Region "Exercise Group Eventhandler"

    ''' <summary>
    ''' The exercise group edits ExerciseData. BeginPrint applies it to every entry of the first
    ''' pass, and the exercise clipboard button applies it too.
    ''' </summary>
    Private Sub chbExerciseShowNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbExerciseShowNumbers.CheckedChanged
        _currParam.ExerciseData.ShowNumbers = chbExerciseShowNumbers.Checked
        ValueChanged(False)
    End Sub

    ''' <summary>
    ''' The font dialog starts from the stored font, and only OK replaces it. The same pattern is
    ''' used by every font button in both groups.
    ''' </summary>
    Private Sub btnExerciseNumberFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExerciseNumberFont.Click
        Dim fontDlg As New FontDialog

        fontDlg.Font = _currParam.ExerciseData.NumberFont
        If fontDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.ExerciseData.NumberFont = fontDlg.Font
            ValueChanged(False)
        End If
    End Sub

    Private Sub pnlExerciseNumberColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlExerciseNumberColor.Click
        Dim colorDlg As New ColorDialog

        colorDlg.Color = _currParam.ExerciseData.NumberColor
        colorDlg.FullOpen = True
        If colorDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.ExerciseData.NumberColor = colorDlg.Color
            pnlExerciseNumberColor.BackColor = colorDlg.Color
            ValueChanged(False)
        End If
    End Sub

    Private Sub btnExerciceCibleFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExerciceCibleFont.Click
        Dim fontDlg As New FontDialog

        fontDlg.Font = _currParam.ExerciseData.CibleFont
        If fontDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.ExerciseData.CibleFont = fontDlg.Font
            ValueChanged(False)
        End If
    End Sub

    Private Sub pnlExerciceCibleColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlExerciceCibleColor.Click
        Dim colorDlg As New ColorDialog

        colorDlg.Color = _currParam.ExerciseData.CibleColor
        colorDlg.FullOpen = True
        If colorDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.ExerciseData.CibleColor = colorDlg.Color
            pnlExerciceCibleColor.BackColor = colorDlg.Color
            ValueChanged(False)
        End If
    End Sub

    ''' <summary>
    ''' The target display is switched separately for the exercise and the solution appearance.
    ''' </summary>
    Private Sub chbExerciceShowCible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbExerciceShowCible.CheckedChanged
        _currParam.ExerciseData.ShowCible = chbExerciceShowCible.Checked
        ValueChanged(False)
    End Sub

    Private Sub chbExerciseShowSolution_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbExerciseShowSolution.CheckedChanged
        _currParam.ExerciseData.ShowSolution = chbExerciseShowSolution.Checked
        ValueChanged(False)
    End Sub

    Private Sub btnExerciseSolutionFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExerciseSolutionFont.Click
        Dim fontDlg As New FontDialog

        fontDlg.Font = _currParam.ExerciseData.SolutionFont
        If fontDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.ExerciseData.SolutionFont = fontDlg.Font
            ValueChanged(False)
        End If
    End Sub

    Private Sub pnlExerciseSolutionColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlExerciseSolutionColor.Click
        Dim colorDlg As New ColorDialog

        colorDlg.Color = _currParam.ExerciseData.SolutionColor
        colorDlg.FullOpen = True
        If colorDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.ExerciseData.SolutionColor = colorDlg.Color
            pnlExerciseSolutionColor.BackColor = colorDlg.Color
            ValueChanged(False)
        End If
    End Sub

    Private Sub chbExerciseShowWalls_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbExerciseShowWalls.CheckedChanged
        _currParam.ExerciseData.ShowWalls = chbExerciseShowWalls.Checked
        ValueChanged(False)
    End Sub

    ''' <summary>
    ''' The preview is refreshed without regenerating, since wall width affects only drawing.
    ''' </summary>
    Private Sub nudExerciseWallWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudExerciseWallWidth.ValueChanged
        _currParam.ExerciseData.WallWidth = CInt(nudExerciseWallWidth.Value)
        ValueChanged(False)
    End Sub

#End Region

#Region "Solution Group Eventhandler"

    ''' <summary>
    ''' The solution group edits SolutionData, which BeginPrint applies to the second pass when the
    ''' solution page is on, and which the solution clipboard button uses.
    ''' </summary>
    Private Sub chbSolutionShowNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSolutionShowNumbers.CheckedChanged
        _currParam.SolutionData.ShowNumbers = chbSolutionShowNumbers.Checked
        ValueChanged(False)
    End Sub

    Private Sub btnSolutionNumberFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSolutionNumberFont.Click
        Dim fontDlg As New FontDialog

        fontDlg.Font = _currParam.SolutionData.NumberFont
        If fontDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.SolutionData.NumberFont = fontDlg.Font
            ValueChanged(False)
        End If
    End Sub

    Private Sub pnlSolutionNumberColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlSolutionNumberColor.Click
        Dim colorDlg As New ColorDialog

        colorDlg.Color = _currParam.SolutionData.NumberColor
        colorDlg.FullOpen = True
        If colorDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.SolutionData.NumberColor = colorDlg.Color
            pnlSolutionNumberColor.BackColor = colorDlg.Color
            ValueChanged(False)
        End If
    End Sub

    Private Sub btnSolutionCibleFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSolutionCibleFont.Click
        Dim fontDlg As New FontDialog

        fontDlg.Font = _currParam.SolutionData.CibleFont
        If fontDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.SolutionData.CibleFont = fontDlg.Font
            ValueChanged(False)
        End If
    End Sub

    Private Sub pnlSolutionCibleColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlSolutionCibleColor.Click
        Dim colorDlg As New ColorDialog

        colorDlg.Color = _currParam.SolutionData.CibleColor
        colorDlg.FullOpen = True
        If colorDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.SolutionData.CibleColor = colorDlg.Color
            pnlSolutionCibleColor.BackColor = colorDlg.Color
            ValueChanged(False)
        End If
    End Sub

    Private Sub chbSolutionShowCible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSolutionShowCible.CheckedChanged
        _currParam.SolutionData.ShowCible = chbSolutionShowCible.Checked
        ValueChanged(False)
    End Sub
    
    Private Sub chbSolutionShowSolution_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSolutionShowSolution.CheckedChanged
        _currParam.SolutionData.ShowSolution = chbSolutionShowSolution.Checked
        ValueChanged(False)
    End Sub

    Private Sub btnSolutionSolutionFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSolutionSolutionFont.Click
        Dim fontDlg As New FontDialog

        fontDlg.Font = _currParam.SolutionData.SolutionFont
        If fontDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.SolutionData.SolutionFont = fontDlg.Font
            ValueChanged(False)
        End If
    End Sub

    Private Sub pnlSolutionSolutionColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlSolutionSolutionColor.Click
        Dim colorDlg As New ColorDialog

        colorDlg.Color = _currParam.SolutionData.SolutionColor
        colorDlg.FullOpen = True
        If colorDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _currParam.SolutionData.SolutionColor = colorDlg.Color
            pnlSolutionSolutionColor.BackColor = colorDlg.Color
            ValueChanged(False)
        End If
    End Sub

    Private Sub chbSolutionShowWalls_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSolutionShowWalls.CheckedChanged
        _currParam.SolutionData.ShowWalls = chbSolutionShowWalls.Checked
        ValueChanged(False)
    End Sub

    ''' <summary>
    ''' Same as the exercise wall width, but for the solution appearance.
    ''' </summary>
    Private Sub nudSolutionWallWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSolutionWallWidth.ValueChanged
        _currParam.SolutionData.WallWidth = CInt(nudSolutionWallWidth.Value)
        ValueChanged(False)
    End Sub

#End Region

#Region "Print/Preview"

    ''' <summary>
    ''' The dialog edits _prnDoc's printer settings directly because its Document is set. Cancel
    ''' prints nothing. Network printers are offered and printing to a file is not.
    ''' </summary>
    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        Dim prntDlg As New PrintDialog
        prntDlg.Document = _prnDoc
        prntDlg.ShowNetwork = True
        prntDlg.AllowPrintToFile = False
        If prntDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Mono's preview and print dialog leave their own controllers on the shared document, so
            ' printing sets the one that sends the pages to the printer, then leaves a plain one
            ' that Mono's next preview replaces with its own.
            _prnDoc.PrintController = New PrintControllerWithStatusDialog(New Printing.StandardPrintController())
            _prnDoc.Print()
            _prnDoc.PrintController = New Printing.StandardPrintController()
        End If
    End Sub

    ''' <summary>
    ''' Substitutes the values captured in BeginPrint and the current page number into header or
    ''' footer RTF. The page number is that of the page being drawn, since PrintPage increments it
    ''' afterwards. The solution placeholder is removed until _boPrintSolution turns on. An empty
    ''' setting is replaced with the default text and stored back.
    ''' </summary>
    Private Function ReplacePlaceholders(ByVal str As String) As String
        str = str.Replace(Placeholder.DateShort, _strPrintDateShort)
        str = str.Replace(Placeholder.DateLong, _strPrintDateLong)
        str = str.Replace(Placeholder.TimeShort, _strPrintTimeShort)
        str = str.Replace(Placeholder.TimeLong, _strPrintTimeLong)
        str = str.Replace(Placeholder.PageNr, _iPrintPage.ToString())
        str = str.Replace(Placeholder.Identity, _iPrintIdentity.ToString())
        Dim strSolution As String = My.Settings.SolutionText
        If String.IsNullOrEmpty(strSolution) Then
            strSolution = "Solution"
            My.Settings.SolutionText = strSolution
        End If
        str = str.Replace(Placeholder.Solution, If(_boPrintSolution, strSolution, ""))

        Return str
    End Function

    ''' <summary>
    ''' Runs once at the start of each preview render or print job. It captures the date and time in
    ''' the current culture's short and long formats, chooses the job identity, builds the print
    ''' list and resets the page cursor.
    ''' </summary>
    Private Sub BeginPrint(ByVal sender As Object, ByVal ev As Printing.PrintEventArgs)
        Dim dtPrint As DateTime = DateTime.Now
        _strPrintDateShort = String.Format("{0:d}", dtPrint)
        _strPrintDateLong = String.Format("{0:D}", dtPrint)
        _strPrintTimeShort = String.Format("{0:t}", dtPrint)
        _strPrintTimeLong = String.Format("{0:T}", dtPrint)
        ' The controller tells preview from printing; Mono leaves ev.PrintAction at PrintToFile.
        If Not _prnDoc.PrintController.IsPreview Then
            ' Identity stays in 1000..9999: the stored counter plus one is taken modulo 10000 and
            ' raised to at least 1000. Example: 1234 gives 1235, 9999 gives 0 and then 1000.
            ' The result is written back so the next printed job continues from it.
            _iPrintIdentity = Math.Max((My.Settings.LastIdentity + 1) Mod 10000, 1000)
            My.Settings.LastIdentity = _iPrintIdentity
        Else
            ' Previews use a fixed identity, so rendering the preview never advances the stored
            ' counter.
            _iPrintIdentity = 1234
        End If
        _prnDoc.DocumentName = "carré " & _iPrintIdentity.ToString()

        ' The list holds one pass for the exercise and, with the solution page on, a second pass
        ' with the same control objects and SolutionData. Within a pass the order is items in list
        ' order, then each item's copies. Example: two items of three copies give 6 entries per
        ' pass and 12 in all, split at 6.
        _listPrint.Clear()
        For iDraw As Integer = 0 To If(_mazeParam.Layout.ShowSolutionPage, 1, 0)
            For idx As Integer = 0 To _mazeParam.MazeList.Count - 1
                Dim theMaze As MazeItemData = _mazeParam.MazeList(idx)
                For mdx As Integer = 0 To theMaze.MazeControls.Count - 1
                    Dim theControl As MazeUserControl = theMaze.MazeControls(mdx)
                    ' Each control's size is recomputed here, so PrintPage's layout reads final
                    ' sizes.
                    theControl.CellSize = theMaze.ExerciseData.CellSize
                    theControl.RecalcSize()

                    ' Only the preview marks an entry: with marking on, and only the first copy of
                    ' the selected item. NewRow is carried by copy 0 only. With numbering on, the
                    ' label gets the copy number, e.g. "Name 1", "Name 2".
                    _listPrint.Add(New MazePrintData(theControl, If(iDraw = 0, theMaze.ExerciseData, theMaze.SolutionData), _prnDoc.PrintController.IsPreview AndAlso My.Settings.MarkCurrentMaze AndAlso idx = lbxMaze.SelectedIndex AndAlso mdx = 0, mdx = 0 AndAlso theMaze.NewRow, theMaze.Name & If(Not _mazeParam.Layout.Label.ShowNumbers, "", " " & (mdx + 1).ToString())))
                Next
            Next
        Next
        ' Each render starts from page 1, the first entry and the exercise half.
        _iPrintPage = 1
        _iPrintCurrIdx = 0
        _boPrintSolution = False
    End Sub

    ''' <summary>
    ''' Draws one page: header, then mazes placed left to right in rows until the next one would
    ''' cross the footer line, then footer. It continues from _iPrintCurrIdx and reports whether
    ''' entries remain. Positions use the page units of PageBounds together with the page-setup
    ''' values.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Dim lblData As LabelData = _mazeParam.Layout.Label
        ' With the label on top, this height is reserved above each maze, so the maze is drawn
        ' that far down.
        Dim nLabelTopHeight As Integer = If((lblData.ShowLabel AndAlso lblData.Location = ELabelLocation.Haut), lblData.Font.Height(), 0)
        Dim nLabelBottomHeight As Integer = If((lblData.ShowLabel AndAlso lblData.Location = ELabelLocation.Bas), lblData.Font.Height(), 0)

        Dim theGraphics As Graphics = ev.Graphics
        Dim brushLabel As New SolidBrush(lblData.Color)
        
        ' Draw header/footer text
        Dim rtfPrintCtrl As New RichTextBoxPrintCtrl()
        ' The header and footer share a rectangle spanning the left to right margins. Example:
        ' page width 850, left 50, right 50 → X 50, width 750. The header fills the space from its
        ' offset down to the maze top.
        Dim pageSetupData As PageSetupData = _mazeParam.Layout.PageSetup
        Dim rectHdrFoo As New Rectangle()
        rectHdrFoo.X = pageSetupData.Left100Inch
        rectHdrFoo.Width = ev.PageBounds.Width() - rectHdrFoo.X - pageSetupData.Right100Inch
        If _mazeParam.Layout.Header <> String.Empty Then
            rectHdrFoo.Y = pageSetupData.Header100Inch
            rectHdrFoo.Height = pageSetupData.MazeTop100Inch - pageSetupData.Header100Inch
            rtfPrintCtrl.Rtf = ReplacePlaceholders(_mazeParam.Layout.Header)
            rtfPrintCtrl.Print(theGraphics, ev.PageBounds, rectHdrFoo)
        End If

        ' The cursor starts at the top-left of the maze area. maxHeight tracks the tallest entry
        ' in the current row, including its label and the vertical gap.
        Dim mazeLeft As Integer = pageSetupData.Left100Inch
        Dim mazeTop As Integer = pageSetupData.MazeTop100Inch
        Dim maxHeight As Integer = 0
        Dim loops As Integer = 0
        Dim curHeight As Integer
        Dim bNextIsNewRow As Boolean = False
        Dim bPageEnded As Boolean = False

        While (_iPrintCurrIdx < _listPrint.Count)
            loops += 1
            ' Row-break passes also count as iterations. After 5000 the page shows an error text
            ' and printing stops.
            If loops >= 5000 Then
                theGraphics.DrawString("Impression annulée, Y'a un blème!", New Font("Arial", 22, FontStyle.Bold), Brushes.Red, 50, 50)
                ev.HasMorePages = False
                Return
            End If

            Dim prntData As MazePrintData = _listPrint(_iPrintCurrIdx)

            Dim theControl As MazeUserControl = prntData.Control
            ' Both passes share the same control objects, so the appearance for this entry is set
            ' just before drawing.
            theControl.DrawData = prntData.DrawData

            Dim ctrlSize As Size = theControl.Size
            ' A new row starts on a forced break, when the cursor is past the right margin, when a
            ' maze that is not first in its row would cross the right margin, or when a maze that
            ' is not in the first row would cross the footer line. The first maze in a row or on a
            ' page is drawn even if too large. Example: limit 800, mazeLeft 600, width 300 → 900 >
            ' 800, so a new row starts.
            If bNextIsNewRow OrElse (mazeLeft > ev.PageBounds.Right - pageSetupData.Right100Inch) OrElse (mazeLeft <> pageSetupData.Left100Inch AndAlso mazeLeft + theControl.Size.Width() > ev.PageBounds.Right - pageSetupData.Right100Inch) OrElse (mazeTop <> pageSetupData.MazeTop100Inch AndAlso mazeTop + theControl.Size.Height() > ev.PageBounds.Bottom - pageSetupData.Footer100Inch) Then
                mazeLeft = pageSetupData.Left100Inch
                mazeTop += maxHeight
                maxHeight = 0

                ' If the entry cannot fit even in the new row, the page ends without advancing the
                ' index, so the next page starts with it. Otherwise the loop re-checks the same
                ' entry at the start of the new row.
                If mazeTop + theControl.Size.Height() > ev.PageBounds.Bottom - pageSetupData.Footer100Inch Then
                    Exit While
                Else
                    bNextIsNewRow = False
                    Continue While
                End If
            End If

            theControl.Draw(theGraphics, mazeLeft, mazeTop + nLabelTopHeight)
            If lblData.ShowLabel Then
                ' The label goes above the maze, or below it when the location is Bas.
                theGraphics.DrawString(prntData.Label, lblData.Font, brushLabel, mazeLeft, mazeTop + If(lblData.Location = ELabelLocation.Bas, theControl.Size.Height(), 0))
            End If
            ' The dashed frame encloses the maze and its label height, marking the selected item
            ' in the preview.
            If prntData.Mark Then
                Dim pen As New Pen(Color.FromKnownColor(KnownColor.MenuHighlight))
                pen.DashStyle = DashStyle.Dash
                theGraphics.DrawRectangle(pen, mazeLeft, mazeTop, theControl.Size.Width(), theControl.Size.Height() + If(lblData.ShowLabel, lblData.Font.Height(), 0))
                pen.Dispose()
            End If

            ' The cursor moves right by the width plus the horizontal gap. The row height grows to
            ' the tallest maze plus label plus the vertical gap.
            mazeLeft += (theControl.Size.Width() + pageSetupData.MazeHorizontal100Inch)
            curHeight = theControl.Size.Height() + If(lblData.ShowLabel, lblData.Font.Height(), 0) + pageSetupData.MazeVertical100Inch
            If curHeight > maxHeight Then
                maxHeight = curHeight
            End If

            _iPrintCurrIdx += 1

            ' With the solution page on, reaching the half of the list ends the page, so the
            ' solution pass always starts on a fresh page. This holds only at that exact index.
            ' Otherwise the next entry's flag decides whether it forces a new row.
            If _mazeParam.Layout.ShowSolutionPage AndAlso _iPrintCurrIdx = _listPrint.Count \ 2 Then
                bPageEnded = True
                Exit While
            Else
                bNextIsNewRow = (_iPrintCurrIdx < _listPrint.Count) AndAlso _listPrint(_iPrintCurrIdx).NewRow
            End If
        End While

        ' Draw footer
        If _mazeParam.Layout.Footer <> String.Empty Then
            ' The footer band runs from the footer offset above the page bottom down to the edge.
            ' Example: height 1100, offset 100 → Y 1000, height 100.
            rectHdrFoo.Y = ev.PageBounds.Height() - pageSetupData.Footer100Inch
            rectHdrFoo.Height = ev.PageBounds.Height() - rectHdrFoo.Y
            rtfPrintCtrl.Rtf = ReplacePlaceholders(_mazeParam.Layout.Footer)
            rtfPrintCtrl.Print(theGraphics, ev.PageBounds, rectHdrFoo)
        End If

        ' More pages follow while entries remain. After the page that closed the exercise half,
        ' the solution text appears in the placeholders of the following pages.
        ev.HasMorePages = _iPrintCurrIdx < _listPrint.Count
        _iPrintPage += 1
        If bPageEnded AndAlso Not _boPrintSolution Then
            _boPrintSolution = True
        End If
        brushLabel.Dispose()
        rtfPrintCtrl.Dispose()
    End Sub

    ''' <summary>
    ''' Turning preview off detaches the document, so the control has nothing to render. Either way
    ''' the view returns to page 1 and the choice is persisted.
    ''' </summary>
    Private Sub tsbPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreview.Click
        printPreviewControl1.StartPage = 0
        tsTbxPreviewPage.Text = "1"

        tsbPreview.Checked = Not tsbPreview.Checked
        My.Settings.Preview = tsbPreview.Checked
        printPreviewControl1.Document = If(My.Settings.Preview, _prnDoc, Nothing)
        printPreviewControl1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' The page-layout buttons set how many pages the preview shows at once, as rows by columns.
    ''' The 4 button gives 2×2 and the 6 button gives 2×3.
    ''' </summary>
    Private Sub tsbPreviewZoom1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreviewZoom1.Click
        printPreviewControl1.Rows = 1
        printPreviewControl1.Columns = 1
    End Sub

    Private Sub tsbPreviewZoom2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreviewZoom2.Click
        printPreviewControl1.Rows = 1
        printPreviewControl1.Columns = 2
    End Sub

    Private Sub tsbPreviewZoom3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreviewZoom3.Click
        printPreviewControl1.Rows = 1
        printPreviewControl1.Columns = 3
    End Sub

    Private Sub tsbPreviewZoom4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreviewZoom4.Click
        printPreviewControl1.Rows = 2
        printPreviewControl1.Columns = 2
    End Sub

    Private Sub tsbPreviewZoom6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreviewZoom6.Click
        printPreviewControl1.Rows = 2
        printPreviewControl1.Columns = 3
    End Sub

    ''' <summary>
    ''' Index 0 means automatic zoom. Other entries are read as a percentage by dropping the last
    ''' character: "150%" → "150" → zoom 1.5. With no selected entry (index −1) nothing changes.
    ''' </summary>
    Private Sub tsCbxZoomFactor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsCbxZoomFactor.SelectedIndexChanged
        Dim selIdx As Integer = tsCbxZoomFactor.SelectedIndex
        If selIdx = 0 Then
            printPreviewControl1.AutoZoom = True
        ElseIf selIdx > 0 Then
            Dim strPct As String = tsCbxZoomFactor.Text.Substring(0, tsCbxZoomFactor.Text.Length - 1)
            printPreviewControl1.Zoom = (Convert.ToDouble(strPct) / 100.0)
        End If
    End Sub

    ''' <summary>
    ''' StartPage is zero-based while the text box shows a one-based page number.
    ''' </summary>
    Private Sub tsbPreviewPagePlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreviewPagePlus.Click
        printPreviewControl1.StartPage += 1
        tsTbxPreviewPage.Text = (printPreviewControl1.StartPage + 1).ToString()
    End Sub

    Private Sub tsbPreviewPageMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreviewPageMinus.Click
        ' The page is kept at 0 or above, so the box never shows less than 1.
        printPreviewControl1.StartPage = Math.Max(0, printPreviewControl1.StartPage - 1)
        tsTbxPreviewPage.Text = (printPreviewControl1.StartPage + 1).ToString()
    End Sub


#End Region

#Region "Generate/Clipboard"

    ''' <summary>
    ''' The mark is drawn only in preview renders, so only the preview needs refreshing. The setting
    ''' is read in BeginPrint and on selection changes.
    ''' </summary>
    Private Sub tsbMarkMaze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMarkMaze.Click
        tsbMarkMaze.Checked = Not tsbMarkMaze.Checked
        My.Settings.MarkCurrentMaze = tsbMarkMaze.Checked
        printPreviewControl1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' This and the all-items button regenerate and refresh the preview directly, without
    ''' ValueChanged, so neither marks the document modified.
    ''' </summary>
    Private Sub tsbGenerateMazeItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGenerateMazeItem.Click
        _currParam.GenerateMazeControls()
        printPreviewControl1.InvalidatePreview()
    End Sub

    Private Sub tsbGenerateMazeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGenerateMazeAll.Click
        For Each item As MazeItemData In _mazeParam.MazeList
            item.GenerateMazeControls()
        Next
        printPreviewControl1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Copies the current item's first maze, drawn with the exercise appearance, as a bitmap of the
    ''' control's size on a white background. The control keeps this DrawData afterwards, but
    ''' PrintPage sets it again for every entry.
    ''' </summary>
    Private Sub tsbExerciseMazeToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExerciseMazeToClipboard.Click
        Dim theControl As MazeUserControl = _currParam.MazeControls(0)
        theControl.DrawData = _currParam.ExerciseData

        Dim bmpImage As New Bitmap(theControl.Width(), theControl.Height())
        Dim grph As Graphics = Graphics.FromImage(bmpImage)
        grph.Clear(Color.White)
        theControl.Draw(grph, 0, 0)
        Clipboard.SetImage(bmpImage)
        grph.Dispose()
    End Sub

    ''' <summary>
    ''' Same as the exercise copy, but drawn with the solution appearance.
    ''' </summary>
    Private Sub tsbSolutionMazeToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSolutionMazeToClipboard.Click
        Dim theControl As MazeUserControl = _currParam.MazeControls(0)
        theControl.DrawData = _currParam.SolutionData

        Dim bmpImage As New Bitmap(theControl.Width(), theControl.Height())
        Dim grph As Graphics = Graphics.FromImage(bmpImage)
        grph.Clear(Color.White)
        theControl.Draw(grph, 0, 0)
        Clipboard.SetImage(bmpImage)
        grph.Dispose()
    End Sub

#End Region

#Region "ToolSrip2 Button Click"

    ''' <summary>
    ''' The about box is shown modally with this form as owner and disposed once closed.
    ''' </summary>
    Private Sub tsbWho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbWho.Click
        Dim boxWho As New AboutBox1
        boxWho.ShowDialog(Me)
        boxWho.Dispose()
    End Sub

#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
