Imports System.Windows.Forms

Partial Class RtfEditor
    ''' <summary>
    ''' Nettoyage des ressources utilisées.
    ''' </summary>
    ''' <param name="disposing">true si les ressources managées doivent être supprimées ; sinon, false.</param>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Code généré par le Concepteur Windows Form"

    ''' <summary>
    ''' Méthode requise pour la prise en charge du concepteur - ne modifiez pas
    ''' le contenu de cette méthode avec l'éditeur de code.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(RtfEditor))
        Me.toolStripContainer1 = New ToolStripContainer
        Me.richTextBox = New RichTextBox
        Me.toolStrip1 = New ToolStrip
        Me.tsbSave = New ToolStripButton
        Me.tsbCancel = New ToolStripButton
        Me.toolStripSeparator1 = New ToolStripSeparator
        Me.tsbCut = New ToolStripButton
        Me.tsbCopy = New ToolStripButton
        Me.tsbPaste = New ToolStripButton
        Me.tsbDelete = New ToolStripButton
        Me.toolStripSeparator2 = New ToolStripSeparator
        Me.tsbBold = New ToolStripButton
        Me.tsbItalic = New ToolStripButton
        Me.tsbUnderline = New ToolStripButton
        Me.tsbStrikeout = New ToolStripButton
        Me.toolStripSeparator3 = New ToolStripSeparator
        Me.tsbFont = New ToolStripButton
        Me.tsbTextColor = New ToolStripButton
        Me.tsbTextBackColor = New ToolStripButton
        Me.toolStripSeparator4 = New ToolStripSeparator
        Me.tsbAlignLeft = New ToolStripButton
        Me.tsbAlignCenter = New ToolStripButton
        Me.tsbAlignRight = New ToolStripButton
        Me.toolStripSeparator5 = New ToolStripSeparator
        Me.tsbInsertDateShort = New ToolStripButton
        Me.tsbInsertDateLong = New ToolStripButton
        Me.tsbInsertTimeShort = New ToolStripButton
        Me.tsbInsertTimeLong = New ToolStripButton
        Me.tsbInsertPage = New ToolStripButton
        Me.tsbInsertID = New ToolStripButton
        Me.tsbInsertSolutionText = New ToolStripButton
        Me.toolStripContainer1.ContentPanel.SuspendLayout()
        Me.toolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.toolStripContainer1.SuspendLayout()
        Me.toolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'toolStripContainer1
        '
        '
        'toolStripContainer1.ContentPanel
        '
        Me.toolStripContainer1.ContentPanel.Controls.Add(Me.richTextBox)
        Me.toolStripContainer1.ContentPanel.Size = New System.Drawing.Size(576, 186)
        Me.toolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.toolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.toolStripContainer1.Name = "toolStripContainer1"
        Me.toolStripContainer1.Size = New System.Drawing.Size(576, 211)
        Me.toolStripContainer1.TabIndex = 0
        Me.toolStripContainer1.Text = "toolStripContainer1"
        '
        'toolStripContainer1.TopToolStripPanel
        '
        Me.toolStripContainer1.TopToolStripPanel.Controls.Add(Me.toolStrip1)
        '
        'richTextBox
        '
        Me.richTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richTextBox.Location = New System.Drawing.Point(0, 0)
        Me.richTextBox.Name = "richTextBox"
        Me.richTextBox.Size = New System.Drawing.Size(576, 186)
        Me.richTextBox.TabIndex = 0
        Me.richTextBox.Text = ""
        '
        'toolStrip1
        '
        Me.toolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.tsbCancel, Me.toolStripSeparator1, Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.tsbDelete, Me.toolStripSeparator2, Me.tsbBold, Me.tsbItalic, Me.tsbUnderline, Me.tsbStrikeout, Me.toolStripSeparator3, Me.tsbFont, Me.tsbTextColor, Me.tsbTextBackColor, Me.toolStripSeparator4, Me.tsbAlignLeft, Me.tsbAlignCenter, Me.tsbAlignRight, Me.toolStripSeparator5, Me.tsbInsertDateShort, Me.tsbInsertDateLong, Me.tsbInsertTimeShort, Me.tsbInsertTimeLong, Me.tsbInsertPage, Me.tsbInsertID, Me.tsbInsertSolutionText})
        Me.toolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.toolStrip1.Name = "toolStrip1"
        Me.toolStrip1.Size = New System.Drawing.Size(620, 25)
        Me.toolStrip1.TabIndex = 0
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = Global.MazeApp.My.Resources.Resources.Save
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(23, 22)
        Me.tsbSave.Text = "Save"
        Me.tsbSave.ToolTipText = "Accept changes"
        AddHandler Me.tsbSave.Click, AddressOf Me.tsbSave_Click
        '
        'tsbCancel
        '
        Me.tsbCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCancel.Image = Global.MazeApp.My.Resources.Resources.Exit1
        Me.tsbCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancel.Name = "tsbCancel"
        Me.tsbCancel.Size = New System.Drawing.Size(23, 22)
        Me.tsbCancel.Text = "Cancel"
        Me.tsbCancel.ToolTipText = "Discard changes"
        AddHandler Me.tsbCancel.Click, AddressOf Me.tsbCancel_Click
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCut.Image = Global.MazeApp.My.Resources.Resources.Cut
        Me.tsbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Size = New System.Drawing.Size(23, 22)
        Me.tsbCut.Text = "Cut"
        Me.tsbCut.ToolTipText = "Cut selection"
        AddHandler Me.tsbCut.Click, AddressOf Me.tsbCut_Click
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCopy.Image = Global.MazeApp.My.Resources.Resources.Copy
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(23, 22)
        Me.tsbCopy.Text = "Copy"
        Me.tsbCopy.ToolTipText = "Copy selection"
        AddHandler Me.tsbCopy.Click, AddressOf Me.tsbCopy_Click
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPaste.Image = Global.MazeApp.My.Resources.Resources.Paste
        Me.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Size = New System.Drawing.Size(23, 22)
        Me.tsbPaste.Text = "Paste"
        Me.tsbPaste.ToolTipText = "Paste clipboard"
        AddHandler Me.tsbPaste.Click, AddressOf Me.tsbPaste_Click
        '
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Image = Global.MazeApp.My.Resources.Resources.Delete
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(23, 22)
        Me.tsbDelete.Text = "Delete"
        Me.tsbDelete.ToolTipText = "Delete selection"
        AddHandler Me.tsbDelete.Click, AddressOf Me.tsbDelete_Click
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbBold
        '
        Me.tsbBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBold.Image = Global.MazeApp.My.Resources.Resources.Bold
        Me.tsbBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBold.Name = "tsbBold"
        Me.tsbBold.Size = New System.Drawing.Size(23, 22)
        Me.tsbBold.Text = "Bold"
        AddHandler Me.tsbBold.Click, AddressOf Me.tsbBold_Click
        '
        'tsbItalic
        '
        Me.tsbItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbItalic.Image = Global.MazeApp.My.Resources.Resources.Italic
        Me.tsbItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbItalic.Name = "tsbItalic"
        Me.tsbItalic.Size = New System.Drawing.Size(23, 22)
        Me.tsbItalic.Text = "Italic"
        AddHandler Me.tsbItalic.Click, AddressOf Me.tsbItalic_Click
        '
        'tsbUnderline
        '
        Me.tsbUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUnderline.Image = Global.MazeApp.My.Resources.Resources.Underline
        Me.tsbUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbUnderline.Name = "tsbUnderline"
        Me.tsbUnderline.Size = New System.Drawing.Size(23, 22)
        Me.tsbUnderline.Text = "Underline"
        AddHandler Me.tsbUnderline.Click, AddressOf Me.tsbUnderline_Click
        '
        'tsbStrikeout
        '
        Me.tsbStrikeout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStrikeout.Image = Global.MazeApp.My.Resources.Resources.Strikeout
        Me.tsbStrikeout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStrikeout.Name = "tsbStrikeout"
        Me.tsbStrikeout.Size = New System.Drawing.Size(23, 22)
        Me.tsbStrikeout.Text = "Strikeout"
        AddHandler Me.tsbStrikeout.Click, AddressOf Me.tsbStrikeout_Click
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbFont
        '
        Me.tsbFont.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFont.Image = CType(resources.GetObject("tsbFont.Image"), System.Drawing.Image)
        Me.tsbFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFont.Name = "tsbFont"
        Me.tsbFont.Size = New System.Drawing.Size(23, 22)
        Me.tsbFont.Text = "Font"
        AddHandler Me.tsbFont.Click, AddressOf Me.tsbFont_Click
        '
        'tsbTextColor
        '
        Me.tsbTextColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTextColor.Image = Global.MazeApp.My.Resources.Resources.TextColor
        Me.tsbTextColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTextColor.Name = "tsbTextColor"
        Me.tsbTextColor.Size = New System.Drawing.Size(23, 22)
        Me.tsbTextColor.Text = "Text color"
        AddHandler Me.tsbTextColor.Click, AddressOf Me.tsbTextColor_Click
        '
        'tsbTextBackColor
        '
        Me.tsbTextBackColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTextBackColor.Image = Global.MazeApp.My.Resources.Resources.TextBackColor
        Me.tsbTextBackColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTextBackColor.Name = "tsbTextBackColor"
        Me.tsbTextBackColor.Size = New System.Drawing.Size(23, 22)
        Me.tsbTextBackColor.Text = "Background color"
        AddHandler Me.tsbTextBackColor.Click, AddressOf Me.tsbTextBackColor_Click
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbAlignLeft
        '
        Me.tsbAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAlignLeft.Image = Global.MazeApp.My.Resources.Resources.AlignLeft
        Me.tsbAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAlignLeft.Name = "tsbAlignLeft"
        Me.tsbAlignLeft.Size = New System.Drawing.Size(23, 22)
        Me.tsbAlignLeft.Text = "Aligne left"
        AddHandler Me.tsbAlignLeft.Click, AddressOf Me.tsbAlignLeft_Click
        '
        'tsbAlignCenter
        '
        Me.tsbAlignCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAlignCenter.Image = Global.MazeApp.My.Resources.Resources.AlignCenter
        Me.tsbAlignCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAlignCenter.Name = "tsbAlignCenter"
        Me.tsbAlignCenter.Size = New System.Drawing.Size(23, 22)
        Me.tsbAlignCenter.Text = "Align center"
        AddHandler Me.tsbAlignCenter.Click, AddressOf Me.tsbAlignCenter_Click
        '
        'tsbAlignRight
        '
        Me.tsbAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAlignRight.Image = Global.MazeApp.My.Resources.Resources.AlignRight
        Me.tsbAlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAlignRight.Name = "tsbAlignRight"
        Me.tsbAlignRight.Size = New System.Drawing.Size(23, 22)
        Me.tsbAlignRight.Text = "Align right"
        AddHandler Me.tsbAlignRight.Click, AddressOf Me.tsbAlignRight_Click
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbInsertDateShort
        '
        Me.tsbInsertDateShort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInsertDateShort.Image = Global.MazeApp.My.Resources.Resources.InsertDate
        Me.tsbInsertDateShort.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInsertDateShort.Name = "tsbInsertDateShort"
        Me.tsbInsertDateShort.Size = New System.Drawing.Size(23, 22)
        Me.tsbInsertDateShort.Text = "Insert short date"
        Me.tsbInsertDateShort.ToolTipText = "Insert short date (dd.mm.yyyy)"
        AddHandler Me.tsbInsertDateShort.Click, AddressOf Me.tsbInsertDateShort_Click
        '
        'tsbInsertDateLong
        '
        Me.tsbInsertDateLong.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInsertDateLong.Image = Global.MazeApp.My.Resources.Resources.InsertDate
        Me.tsbInsertDateLong.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInsertDateLong.Name = "tsbInsertDateLong"
        Me.tsbInsertDateLong.Size = New System.Drawing.Size(23, 22)
        Me.tsbInsertDateLong.Text = "Insert long date"
        Me.tsbInsertDateLong.ToolTipText = "Insert long date (weekday, d. mmmm yyyy)"
        AddHandler Me.tsbInsertDateLong.Click, AddressOf Me.tsbInsertDateLong_Click
        '
        'tsbInsertTimeShort
        '
        Me.tsbInsertTimeShort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInsertTimeShort.Image = Global.MazeApp.My.Resources.Resources.InsertTime
        Me.tsbInsertTimeShort.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInsertTimeShort.Name = "tsbInsertTimeShort"
        Me.tsbInsertTimeShort.Size = New System.Drawing.Size(23, 22)
        Me.tsbInsertTimeShort.Text = "Insert short time"
        Me.tsbInsertTimeShort.ToolTipText = "Insert short time (hh:mm)"
        AddHandler Me.tsbInsertTimeShort.Click, AddressOf Me.tsbInsertTimeShort_Click
        '
        'tsbInsertTimeLong
        '
        Me.tsbInsertTimeLong.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInsertTimeLong.Image = Global.MazeApp.My.Resources.Resources.InsertTime
        Me.tsbInsertTimeLong.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInsertTimeLong.Name = "tsbInsertTimeLong"
        Me.tsbInsertTimeLong.Size = New System.Drawing.Size(23, 22)
        Me.tsbInsertTimeLong.Text = "Insert long time"
        Me.tsbInsertTimeLong.ToolTipText = "Insert long time (hh:mm:ss)"
        AddHandler Me.tsbInsertTimeLong.Click, AddressOf Me.tsbInsertTimeLong_Click
        '
        'tsbInsertPage
        '
        Me.tsbInsertPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInsertPage.Image = Global.MazeApp.My.Resources.Resources.InsertPage
        Me.tsbInsertPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInsertPage.Name = "tsbInsertPage"
        Me.tsbInsertPage.Size = New System.Drawing.Size(23, 22)
        Me.tsbInsertPage.Text = "Insert page number"
        AddHandler Me.tsbInsertPage.Click, AddressOf Me.tsbInsertPage_Click
        '
        'tsbInsertID
        '
        Me.tsbInsertID.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInsertID.Image = Global.MazeApp.My.Resources.Resources.InsertID
        Me.tsbInsertID.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInsertID.Name = "tsbInsertID"
        Me.tsbInsertID.Size = New System.Drawing.Size(23, 22)
        Me.tsbInsertID.Text = "Insert unique ID number"
        AddHandler Me.tsbInsertID.Click, AddressOf Me.tsbInsertID_Click
        '
        'tsbInsertSolutionText
        '
        Me.tsbInsertSolutionText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInsertSolutionText.Image = Global.MazeApp.My.Resources.Resources.MazeSolution
        Me.tsbInsertSolutionText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInsertSolutionText.Name = "tsbInsertSolutionText"
        Me.tsbInsertSolutionText.Size = New System.Drawing.Size(23, 22)
        Me.tsbInsertSolutionText.Text = "Insert solution text"
        AddHandler Me.tsbInsertSolutionText.Click, AddressOf Me.tsbInsertSolutionText_Click
        '
        'RtfEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 211)
        Me.Controls.Add(Me.toolStripContainer1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RtfEditor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RtfEditor"
        Me.toolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.toolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.toolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.toolStripContainer1.ResumeLayout(False)
        Me.toolStripContainer1.PerformLayout()
        Me.toolStrip1.ResumeLayout(False)
        Me.toolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region

    Private components As System.ComponentModel.IContainer = Nothing
    Private toolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Private toolStrip1 As System.Windows.Forms.ToolStrip
    Private tsbSave As System.Windows.Forms.ToolStripButton
    Private toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private tsbCancel As System.Windows.Forms.ToolStripButton
    Private tsbCut As System.Windows.Forms.ToolStripButton
    Private tsbCopy As System.Windows.Forms.ToolStripButton
    Private tsbPaste As System.Windows.Forms.ToolStripButton
    Private tsbDelete As System.Windows.Forms.ToolStripButton
    Private toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private tsbFont As System.Windows.Forms.ToolStripButton
    Private tsbBold As System.Windows.Forms.ToolStripButton
    Private toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Private tsbItalic As System.Windows.Forms.ToolStripButton
    Private tsbUnderline As System.Windows.Forms.ToolStripButton
    Private tsbStrikeout As System.Windows.Forms.ToolStripButton
    Private tsbTextColor As System.Windows.Forms.ToolStripButton
    Private tsbTextBackColor As System.Windows.Forms.ToolStripButton
    Private richTextBox As System.Windows.Forms.RichTextBox
    Private toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Private tsbAlignLeft As System.Windows.Forms.ToolStripButton
    Private tsbAlignCenter As System.Windows.Forms.ToolStripButton
    Private tsbAlignRight As System.Windows.Forms.ToolStripButton
    Private toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private tsbInsertDateShort As System.Windows.Forms.ToolStripButton
    Private tsbInsertTimeShort As System.Windows.Forms.ToolStripButton
    Private tsbInsertPage As System.Windows.Forms.ToolStripButton
    Private tsbInsertID As System.Windows.Forms.ToolStripButton
    Private tsbInsertDateLong As System.Windows.Forms.ToolStripButton
    Private tsbInsertTimeLong As System.Windows.Forms.ToolStripButton
    Private tsbInsertSolutionText As ToolStripButton
End Class
