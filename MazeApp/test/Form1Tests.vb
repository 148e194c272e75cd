Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports MazeApp
Imports Xunit

''' <summary>
''' Drives the real main window and its dialogs through xUnit, and checks saving, printing, the page
''' preview, the header print control, the clipboard and the toolbar. OpenMainWindow builds each
''' window the way the program does. DialogOf closes the modal dialogs that buttons open, so a click
''' never blocks a test. InkSpan locates dark pixels in rendered bitmaps, so layout can be checked
''' by position. The tests share static state (MazeItemData._iNumber and Settings.Default), which
''' each test either resets on entry or restores in a Finally, except LastIdentity, which printing
''' advances for good.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' The main window as Program.Main starts it. The tests dispose of it rather than close it,
    ''' so it neither asks to save nor writes the settings.
    ''' </summary>
    Private Shared Function OpenMainWindow() As Form1
        ' The static counter is reset before the form is built so that the start item's name,
        ' checked as "Carré 1", does not depend on which tests ran earlier.
        MazeItemData._iNumber = 0
        Dim frm As New Form1()
        frm.Show()
        ' Pumping the message queue once lets Load and the queued layout and paint messages run
        ' before a test looks at the window.
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function PrivateField(ByVal obj As Object, ByVal strName As String) As Object
        ' GetField returns Nothing for a wrong name, so a renamed field surfaces here as a
        ' NullReferenceException rather than as a failed assertion.
        Return obj.GetType().GetField(strName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(obj)
    End Function

    ''' <summary>
    ''' Runs click, which opens a modal dialog; inspect sees the dialog, which is then closed.
    ''' Returns the dialog, or Nothing when none opened.
    ''' </summary>
    Private Shared Function DialogOf(ByVal click As Action, Optional ByVal inspect As Action(Of Form) = Nothing) As Form
        Dim dlg As Form = Nothing
        ' A Windows Forms timer ticks through the UI thread's message loop; ShowDialog runs such a
        ' loop inside click(), so ticks keep arriving while the dialog is open.
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 ' The main window is shown modeless, so only a dialog opened by
                                 ' click can match.
                                 dlg = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(frm) frm.Modal)
                                 If dlg Is Nothing Then Return
                                 ' Stopping first keeps a later tick from re-entering while
                                 ' inspect pumps messages itself, as the page setup check does
                                 ' with DoEvents.
                                 tmr.Stop()
                                 If inspect IsNot Nothing Then inspect(dlg)
                                 dlg.Close()
                             End Sub
        tmr.Start()
        ' Blocks until the dialog is closed. If click opens no dialog, it returns at once, no tick
        ' ever runs and dlg stays Nothing, which tests use to assert that no message appeared.
        click()
        ' Disposing also stops a timer that never found a dialog, so it cannot close one opened
        ' later in the test.
        tmr.Dispose()
        Return dlg
    End Function

    Private Shared Function Ink(ByVal pixel As Color) As Boolean
        ' White has brightness 1 and fails; pure red has brightness (1 + 0) / 2 = 0.5 and counts
        ' as ink, which the colour check on the centred line relies on.
        Return pixel.A > 128 AndAlso pixel.GetBrightness() < 0.6
    End Function

    ''' <summary>
    ''' Leftmost and rightmost columns with ink in rect, or -1 when there is none.
    ''' </summary>
    Private Shared Function InkSpan(ByVal bmp As Bitmap, ByVal rect As Rectangle) As Integer()
        Dim span() As Integer = {-1, -1}
        ' Clipping to the bitmap keeps GetPixel in range; a rect wholly outside becomes empty, the
        ' loops do not run and {-1, -1} is returned.
        rect.Intersect(New Rectangle(Point.Empty, bmp.Size))
        ' Columns are the outer loop, so span(0) is set at the first column with ink and span(1),
        ' overwritten at every hit, ends at the rightmost.
        For x As Integer = rect.Left To rect.Right - 1
            For y As Integer = rect.Top To rect.Bottom - 1
                If Ink(bmp.GetPixel(x, y)) Then
                    If span(0) < 0 Then span(0) = x
                    span(1) = x
                End If
            Next
        Next
        Return span
    End Function

    Private Shared Function InkSpan(ByVal bmp As Bitmap, ByVal yTop As Integer, ByVal yBottom As Integer) As Integer()
        ' A full-width band whose bottom row is excluded, e.g. (110, 160) scans rows 110 to 159.
        Return InkSpan(bmp, New Rectangle(0, yTop, bmp.Width, yBottom - yTop))
    End Function

    <Fact>
    Public Sub StartOpensTheMainWindowWithOneGeneratedSquare()
        Using frm As Form1 = OpenMainWindow()
            Assert.Equal("Carrés magiques", frm.Text)
            Assert.True(frm.tsbPreview.Visible)
            Dim item As MazeItemData = Assert.Single(frm.lbxMaze.Items.Cast(Of MazeItemData)())
            Assert.Equal("Carré 1", item.ToString())
            ' The square is generated from the item's range, which starts at 15 to 18.
            Assert.InRange(Assert.Single(item.MazeControls).Cible, 15, 18)
        End Using
    End Sub

    <Fact>
    Public Sub DialogsOpenFromTheirButtons()
        Using frm As Form1 = OpenMainWindow()
            Assert.IsType(Of RtfEditor)(DialogOf(AddressOf frm.btnHeader.PerformClick))
            Assert.Equal("Nouveau carré", DialogOf(AddressOf frm.btnMazeNew.PerformClick).Text)
            Dim strAbout As String = Nothing
            ' The texts of the dialog's top-level controls are joined with "|", so the check below
            ' needs the product name and version labels to sit next to each other in Controls
            ' order.
            Assert.IsType(Of AboutBox1)(DialogOf(AddressOf frm.tsbWho.PerformClick, Sub(dlg) strAbout = String.Join("|", dlg.Controls.Cast(Of Control)().Select(Function(ctrl) ctrl.Text))))
            Assert.Contains("Carrés magiques|Version " & GetType(Form1).Assembly.GetName().Version.ToString(), strAbout)

            ' The Exercise tab's number colour panel and solution font button open their dialogs.
            Dim onClick As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' OnClick is protected and a Panel has no PerformClick, so the Click event is raised
            ' through reflection.
            Assert.NotNull(DialogOf(Sub() onClick.Invoke(frm.pnlExerciseNumberColor, {EventArgs.Empty})))
            Assert.NotNull(DialogOf(AddressOf frm.btnExerciseSolutionFont.PerformClick))

            ' Each field of the page setup shows its own frame of the picture while it has focus.
            Dim frames As New List(Of Integer)
            Assert.IsType(Of PageSetupDlg)(DialogOf(AddressOf frm.btnPageSetup.PerformClick,
                Sub(dlg)
                    For Each strName As String In {"nudHeader", "nudFooter", "nudLeft", "nudRight", "nudMazeTop", "nudMazeVertical", "nudMazeHorizontal"}
                        ' DoEvents lets the previous field's Leave and this field's Enter run, so
                        ' the index is read after FocusEnter has set it.
                        dlg.Controls.Find(strName, True)(0).Focus()
                        Application.DoEvents()
                        frames.Add(CInt(PrivateField(dlg, "_iImageIndex")))
                    Next
                End Sub))
            ' A 0 from FocusLeave would show up here if Leave were handled after Enter.
            Assert.Equal({1, 2, 3, 4, 5, 6, 7}, frames)
        End Using
    End Sub

    <Fact>
    Public Sub SavedFileKeepsEverySettingOfAnItem()
        Dim item As New MazeItemData With {.Name = "Série", .Count = 2, .NewRow = False}
        ' Defaults: the exercise hides the solution and the solution page shows it.
        Assert.False(item.ExerciseData.ShowSolution)
        Assert.True(item.SolutionData.ShowSolution)
        item.GenerationData.NumberMin = 30
        item.GenerationData.NumberMax = 60
        With item.ExerciseData
            .CellSize = 45
            .WallWidth = 4
            .ShowWalls = True
            .ShowCible = False
            .CibleFont = New Font("Arial", 20, FontStyle.Underline)
            .NumberFont = New Font("Arial", 14, FontStyle.Italic)
            .NumberColor = Color.FromArgb(255, 10, 20, 30)
        End With
        item.SolutionData.ShowNumbers = False
        item.SolutionData.SolutionFont = New Font("Arial", 9, FontStyle.Bold)
        item.SolutionData.SolutionColor = Color.FromArgb(128, 200, 100, 50)
        item.SolutionData.CibleColor = Color.FromArgb(255, 1, 2, 3)
        Dim data As New MazeAppData
        data.MazeList.Add(item)

        ' As SaveToFile and tsbOpenFile_Click do.
        Dim serializer As New XmlSerializer(GetType(MazeAppData))
        Dim writer As New StringWriter
        serializer.Serialize(writer, data)
        ' Round trip in memory through the same XmlSerializer type, so no file is touched.
        Dim loaded As MazeAppData = CType(serializer.Deserialize(New StringReader(writer.ToString())), MazeAppData)
        ' The squares are built from the loaded settings; the count and range checks at the end
        ' depend on this call.
        loaded.GenerateMazeControls()

        Dim back As MazeItemData = Assert.Single(loaded.MazeList)
        Assert.Equal({"Série", "2", "False", "30", "60"}, {back.Name, back.Count.ToString(), back.NewRow.ToString(), back.GenerationData.NumberMin.ToString(), back.GenerationData.NumberMax.ToString()})
        With back.ExerciseData
            Assert.Equal({45, 4}, {.CellSize, .WallWidth})
            ' ShowNumbers was never set on the exercise, so its default True must come back.
            Assert.Equal({True, False, True, False}, {.ShowWalls, .ShowCible, .ShowNumbers, .ShowSolution})
            Assert.Equal({20.0F, 14.0F}, {.CibleFont.Size, .NumberFont.Size})
            Assert.Equal({FontStyle.Underline, FontStyle.Italic}, {.CibleFont.Style, .NumberFont.Style})
            ' ARGB values are compared because Color equality also looks at whether a colour is
            ' named, which a colour rebuilt from numbers need not match.
            Assert.Equal(Color.FromArgb(255, 10, 20, 30).ToArgb(), .NumberColor.ToArgb())
        End With
        With back.SolutionData
            Assert.Equal({False, True}, {.ShowNumbers, .ShowSolution})
            Assert.Equal(New Font("Arial", 9, FontStyle.Bold), .SolutionFont)
            ' The 128 alpha of the solution colour must survive along with its RGB.
            Assert.Equal({Color.FromArgb(128, 200, 100, 50).ToArgb(), Color.FromArgb(255, 1, 2, 3).ToArgb()}, {.SolutionColor.ToArgb(), .CibleColor.ToArgb()})
        End With
        Assert.Equal(2, back.MazeControls.Count)
        Assert.All(back.MazeControls, Sub(square) Assert.InRange(square.Cible, 30, 60))
    End Sub

    <Fact>
    Public Sub TargetRangeAndCountRegenerateTheSquares()
        Using frm As Form1 = OpenMainWindow()
            Dim item As MazeItemData = CType(frm.lbxMaze.Items(0), MazeItemData)
            frm.nudMazeCount.Value = 3
            ' The maximum is raised first: setting 42 while the maximum is still 18 would be
            ' refused as not below it.
            frm.nudNumMax.Value = 60
            frm.nudNumMin.Value = 42
            Assert.Equal(3, item.MazeControls.Count)
            Assert.All(item.MazeControls, Sub(square) Assert.InRange(square.Cible, 42, 60))

            ' A minimum that is not below the maximum is refused with a message and set just
            ' below it.
            Assert.NotNull(DialogOf(Sub() frm.nudNumMin.Value = 75))
            ' The refused 75 is replaced by the maximum less one, 60 - 1 = 59.
            Assert.Equal({59, 60}, {item.GenerationData.NumberMin, item.GenerationData.NumberMax})
            Assert.All(item.MazeControls, Sub(square) Assert.Equal(60, square.Cible))

            ' Selecting an item shows its own range, whatever the other item's, with no message.
            DialogOf(AddressOf frm.btnMazeNew.PerformClick, Sub(dlg) dlg.AcceptButton.PerformClick())
            Dim other As MazeItemData = CType(frm.lbxMaze.SelectedItem, MazeItemData)
            ' Again maximum before minimum, so 24 lies below 30 when it is set.
            frm.nudNumMax.Value = 30
            frm.nudNumMin.Value = 24
            ' Loading item 0 writes 59 and 60 over 24 and 30; no message appearing means the boxes
            ' accept this, although a minimum of 59 set while the maximum was still 30 would
            ' otherwise be refused.
            Assert.Null(DialogOf(Sub() frm.lbxMaze.SelectedIndex = 0))
            Assert.Null(DialogOf(Sub() frm.lbxMaze.SelectedIndex = 1))
            Assert.Equal({59, 60, 24, 30}, {item.GenerationData.NumberMin, item.GenerationData.NumberMax, other.GenerationData.NumberMin, other.GenerationData.NumberMax})
            ' The boxes end on the last selected item's own range.
            Assert.Equal({24D, 30D}, {frm.nudNumMin.Value, frm.nudNumMax.Value})
        End Using
    End Sub

    <Fact>
    Public Sub AfterADeleteThePanelEditsTheSelectedItem()
        Using frm As Form1 = OpenMainWindow()
            ' With the start item this gives four items, Carré 1 to 4.
            For iNew As Integer = 1 To 3
                DialogOf(AddressOf frm.btnMazeNew.PerformClick, Sub(dlg) dlg.AcceptButton.PerformClick())
            Next
            ' Deleting the first item selects the next one, deleting the last the one before it, and
            ' an item moved down stays selected at its new place. Example: Carré 1 2 3 4 becomes
            ' 2 3 4, then 3 2 4, then 3 2.
            For Each theStep As Tuple(Of Button, Integer) In {Tuple.Create(frm.btnMazeDelete, 0), Tuple.Create(frm.btnMazeDown, 0), Tuple.Create(frm.btnMazeDelete, 2)}
                frm.lbxMaze.SelectedIndex = theStep.Item2
                theStep.Item1.PerformClick()
                Dim selected As MazeItemData = CType(frm.lbxMaze.SelectedItem, MazeItemData)
                Assert.Equal("Carré 2", selected.Name)
                ' The count box shows the selected item's count, and raising it must regenerate
                ' that same item's squares.
                Assert.Equal(selected.Count, CInt(frm.nudMazeCount.Value))
                frm.nudMazeCount.Value += 1
                Assert.Equal(CInt(frm.nudMazeCount.Value), selected.MazeControls.Count)
            Next
            ' Only the two items traced in the example above remain, in that order.
            Assert.Equal({"Carré 3", "Carré 2"}, CType(PrivateField(frm, "_mazeParam"), MazeAppData).MazeList.Select(Function(item) item.Name))
        End Using
    End Sub

    <Fact>
    Public Sub PrintSendsThePagesToThePrinterWithTheNextIdentity()
        Dim strPdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Printing is expected to end up as PDF files in the PDF folder of the home directory;
        ' counting them shows that both jobs reached the printer.
        Dim countPdfs As Func(Of Integer) = Function() If(Directory.Exists(strPdfDir), Directory.GetFiles(strPdfDir, "*.pdf").Length, 0)
        Using frm As Form1 = OpenMainWindow()
            Dim prnDoc As PrintDocument = CType(PrivateField(frm, "_prnDoc"), PrintDocument)
            ' The preview has run, and uses up no identity number.
            Assert.Equal("carré 1234", prnDoc.DocumentName)
            Dim iIdentity As Integer = MazeApp.Settings.Default.LastIdentity
            Dim iPdfs As Integer = countPdfs()
            For Each iNext As Integer In {iIdentity + 1, iIdentity + 2}
                ' Accepting the print dialog prints once and uses the next identity, so two prints
                ' advance LastIdentity by 2.
                Assert.NotNull(DialogOf(AddressOf frm.tsbPrint.PerformClick, Sub(dlg) dlg.AcceptButton.PerformClick()))
                Assert.Equal("carré " & iNext, prnDoc.DocumentName)
                Assert.Equal(iNext, MazeApp.Settings.Default.LastIdentity)
            Next
            Dim watch As Stopwatch = Stopwatch.StartNew()
            ' Files appear after the jobs leave the application, so the count is polled for up to
            ' 30 seconds.
            While countPdfs() < iPdfs + 2 AndAlso watch.Elapsed.TotalSeconds < 30
                Threading.Thread.Sleep(200)
            End While
            Assert.Equal(iPdfs + 2, countPdfs())

            frm.tsbGenerateMazeAll.PerformClick()
            CType(PrivateField(frm, "printPreviewControl1"), Control).Refresh()
            Assert.Equal("carré 1234", prnDoc.DocumentName)
            ' Regenerating and repainting the preview brings back the preview name without
            ' consuming an identity.
            Assert.Equal(iIdentity + 2, MazeApp.Settings.Default.LastIdentity)
        End Using
    End Sub

    <Fact>
    Public Sub PreviewPrintsHeaderFooterAndASolutionPage()
        Using frm As Form1 = OpenMainWindow()
            Dim layout As MazeLayoutData = CType(PrivateField(frm, "_mazeParam"), MazeAppData).Layout
            ' \qc centres the header, \fs40 is 20 pt and the %...% fields are filled per page; the
            ' footer has no alignment code and stays left.
            layout.Header = "{\rtf1\ansi{\fonttbl{\f0 Arial;}}\pard\qc\f0\fs40 Page %PageNr% \b %Identity%\b0  %Solution%\par}"
            layout.Footer = "{\rtf1\ansi{\fonttbl{\f0 Arial;}}\pard\f0\fs40 %PageNr%\par}"
            Dim prnDoc As PrintDocument = CType(PrivateField(frm, "_prnDoc"), PrintDocument)
            Dim preview As Func(Of Bitmap()) = Function()
                                                  ' PreviewPrintController renders each page to an
                                                  ' image instead of a printer, so the pages can be
                                                  ' measured as bitmaps.
                                                  Dim controller As New PreviewPrintController
                                                  prnDoc.PrintController = controller
                                                  prnDoc.Print()
                                                  Return controller.GetPreviewPageInfo().Select(Function(page) CType(page.Image, Bitmap)).ToArray()
                                              End Function
            Dim pages() As Bitmap = preview()

            ' Hundredths of an inch are pixels here. The header is centred between the margins,
            ' and "Solution" makes it wider on the solution page only; the footer stays in its
            ' band at the bottom.
            Assert.Equal(2, pages.Length)
            Dim ps As PageSetupData = layout.PageSetup
            ' The header band runs from the top of the page down to where the squares start.
            Dim headers = pages.Select(Function(page) InkSpan(page, 0, ps.MazeTop100Inch)).ToArray()
            ' Midpoint between the left and right margins, rounded down by integer division.
            Dim xMiddle As Integer = (ps.Left100Inch + pages(0).Width - ps.Right100Inch) \ 2
            Assert.InRange((headers(0)(0) + headers(0)(1)) \ 2, xMiddle - 5, xMiddle + 5)
            ' The solution page's header must be at least 50 px wider than the exercise page's.
            Assert.InRange(headers(1)(1) - headers(1)(0), headers(0)(1) - headers(0)(0) + 50, pages(1).Width)
            For Each page As Bitmap In pages
                ' The footer's first ink lies within 5 px of the left margin.
                Assert.InRange(InkSpan(page, page.Height - ps.Footer100Inch, page.Height)(0), ps.Left100Inch, ps.Left100Inch + 5)
                ' The 40 px just above the footer band stays blank, so the footer does not spill
                ' upward.
                Assert.Equal(-1, InkSpan(page, page.Height - ps.Footer100Inch - 40, page.Height - ps.Footer100Inch)(0))
            Next

            ' The solution page shows the numbers the exercise leaves out. Cells are looked at
            ' inside their edges, where the preview draws the mark of the selected item.
            Dim square As CarreControl.MazeUserControl = CType(frm.lbxMaze.Items(0), MazeItemData).MazeControls(0)
            Dim yTop As Integer = ps.MazeTop100Inch + layout.Label.Font.Height + square.CellSize
            ' Cells are numbered 0 to 8 row by row, e.g. idx 5 is column 2, row 1; each is shrunk
            ' by 3 px per side so wall lines and the mark are not counted.
            Dim cellsWithInk = pages.Select(Function(page) Enumerable.Range(0, 9).Count(Function(idx) InkSpan(page, New Rectangle(ps.Left100Inch + (idx Mod 3) * square.CellSize + 3, yTop + (idx \ 3) * square.CellSize + 3, square.CellSize - 6, square.CellSize - 6))(0) >= 0)).ToArray()
            ' The exercise inks only the given cells; the solution page inks all nine.
            Assert.Equal({square.Given.Count(Function(boGiven) boGiven), 9}, cellsWithInk)

            ' The dashed mark frames the selected item's first square while "Marque" is on.
            Dim framed As Func(Of Bitmap, Boolean) = Function(page) Enumerable.Range(yTop, 3 * square.CellSize).Any(Function(y) page.GetPixel(ps.Left100Inch, y).ToArgb() <> Color.White.ToArgb())
            Assert.True(framed(pages(0)))
            ' Turns the mark off; Finally turns it back on even if the assertion fails.
            frm.tsbMarkMaze.PerformClick()
            Try
                Assert.False(framed(preview()(0)))
            Finally
                frm.tsbMarkMaze.PerformClick()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PrintCtrlAlignsEachLineKeepsItsColourAndStaysInRect()
        Dim ctrl As New RichTextBoxPrintCtrl()
        ' Four paragraphs at 20 pt: left, centred in red, right, and "Coupé" which inherits the
        ' right alignment.
        ctrl.Rtf = "{\rtf1\ansi{\fonttbl{\f0 Arial;}}{\colortbl;\red255\green0\blue0;}\pard\ql\f0\fs40 Gauche\par\pard\qc\cf1 Centre\par\pard\qr\cf0 Droite\par Coupé\par}"
        Dim bmp As New Bitmap(400, 160)
        Dim lineHeight As Integer
        Using grph As Graphics = Graphics.FromImage(bmp)
            grph.Clear(Color.White)
            ' rect spans x 50 to 350 and y 10 to 110, inside a 400 by 160 bitmap.
            ctrl.Print(grph, New Rectangle(0, 0, 400, 160), New Rectangle(50, 10, 300, 100))
            ' The height of the 20 pt Arial font used by all lines, which Print advances y by.
            lineHeight = CInt(New Font("Arial", 20).GetHeight(grph))
        End Using

        Assert.InRange(InkSpan(bmp, 10, 10 + lineHeight)(0), 50, 53)
        Dim centre() As Integer = InkSpan(bmp, 10 + lineHeight, 10 + 2 * lineHeight)
        ' The centre of rect is 50 + 300 / 2 = 200.
        Assert.InRange((centre(0) + centre(1)) \ 2, 195, 205)
        ' The row halfway down the second line must cross red glyphs.
        Assert.Contains(Color.Red.ToArgb(), Enumerable.Range(centre(0), centre(1) - centre(0)).Select(Function(x) bmp.GetPixel(x, 10 + lineHeight * 3 \ 2).ToArgb()))
        ' The right-aligned line ends just inside rect's right edge at 350.
        Assert.InRange(InkSpan(bmp, 10 + 2 * lineHeight, 10 + 3 * lineHeight)(1), 346, 349)
        ' The fourth line starts inside rect and is cut at its bottom.
        Assert.Equal({-1, -1}, InkSpan(bmp, 110, 160))
    End Sub

    <Fact>
    Public Sub EditorTextKeepsEachParagraphsAlignment()
        Dim editor As New RtfEditor("En-tête")
        Dim box As RichTextBox = CType(editor.Controls.Find("richTextBox", True)(0), RichTextBox)
        ' Paragraphs start at 0, 7 and 14, each line being 6 characters plus a line feed.
        box.Text = "Centre" & vbLf & "Gauche" & vbLf & "Droite"
        box.Select(0, 0)
        box.SelectionAlignment = HorizontalAlignment.Center
        box.Select(14, 0)
        box.SelectionAlignment = HorizontalAlignment.Right
        Dim ctrl As New RichTextBoxPrintCtrl()
        ' The alignment must survive the editor's RTF into the print control.
        ctrl.Rtf = editor.RichText
        Dim alignments As New List(Of HorizontalAlignment)
        For Each iStart As Integer In {0, 7, 14}
            ctrl.Select(iStart, 0)
            alignments.Add(ctrl.SelectionAlignment)
        Next
        Assert.Equal({HorizontalAlignment.Center, HorizontalAlignment.Left, HorizontalAlignment.Right}, alignments.ToArray())
    End Sub

    <Fact>
    Public Sub CopiedSquaresStayOnTheClipboard()
        Using frm As Form1 = OpenMainWindow()
            For Each button As ToolStripButton In {frm.tsbExerciseMazeToClipboard, frm.tsbSolutionMazeToClipboard}
                button.PerformClick()
                Assert.True(Clipboard.ContainsImage())
                ' Reading the image, as another program does, raises no error.
                Assert.Null(Record.Exception(Function() Clipboard.GetImage()))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ToolbarKeepsEveryItemInARestoredWiderWindow()
        Dim iWidth As Integer = MazeApp.Settings.Default.WindowSizeWidth
        ' A wider saved width is restored by Form1_Load; Finally puts the old width back for other
        ' tests.
        MazeApp.Settings.Default.WindowSizeWidth = 760
        Try
            ' Form1_Load restores the wider window before the page box has its number.
            Using frm As Form1 = OpenMainWindow()
                Dim strip As ToolStrip = CType(PrivateField(frm, "toolStrip1"), ToolStrip)
                ' Main placement means no item was moved to the overflow menu.
                Assert.All(strip.Items.Cast(Of ToolStripItem)(), Sub(item) Assert.Equal(ToolStripItemPlacement.Main, item.Placement))
                Dim pageBox As ToolStripTextBox = CType(PrivateField(frm, "tsTbxPreviewPage"), ToolStripTextBox)
                frm.tsbPreviewPagePlus.PerformClick()
                Assert.Equal("2", pageBox.Text)
                ' The page box must be at least as wide as its text and no wider than the strip.
                Assert.InRange(pageBox.TextBox.Width, TextRenderer.MeasureText(pageBox.Text, pageBox.Font, Size.Empty, TextFormatFlags.NoPadding).Width, strip.Width)
            End Using
        Finally
            MazeApp.Settings.Default.WindowSizeWidth = iWidth
        End Try
    End Sub

End Class
