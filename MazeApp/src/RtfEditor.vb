Imports System.Windows.Forms


' Fenêtre permettant de modifier un modèle de texte (.rtf)
Public Partial Class RtfEditor
    Inherits Form
    Public Sub New(ByVal strTitle As String)
        InitializeComponent()
        ' In VB a Nothing string compares equal to String.Empty, so both fall back to the
        ' default title.
        Me.Text = If(strTitle = String.Empty, "Editer le texte", strTitle)
    End Sub
 
    ' Le texte enrichi est extrait du conteneur / affecté à la sélection du conteneur
    Public Property RichText() As String
        Get
            ' Mono's Rtf leaves out the paragraphs' alignment, so each paragraph's own is put
            ' back: after "\pard" for the first, after the "\par" that ends the one before for
            ' the others.
            Dim strEnd As String = "\par" & Environment.NewLine
            Dim parts() As String = Me.richTextBox.Rtf.Split(New String() {strEnd}, StringSplitOptions.None)
            Dim lines() As String = Me.richTextBox.Text.Split(ControlChars.Lf)
            Dim iSelStart As Integer = Me.richTextBox.SelectionStart
            Dim iSelLength As Integer = Me.richTextBox.SelectionLength
            Dim iLineStart As Integer = 0
            For idx As Integer = 0 To Math.Min(parts.Length, lines.Length) - 1
                Me.richTextBox.Select(iLineStart, 0)
                Dim strAlign As String = "\ql "
                If Me.richTextBox.SelectionAlignment = HorizontalAlignment.Center Then strAlign = "\qc "
                If Me.richTextBox.SelectionAlignment = HorizontalAlignment.Right Then strAlign = "\qr "
                If idx = 0 Then
                    parts(0) = parts(0).Insert(parts(0).IndexOf("\pard") + 5, strAlign)
                Else
                    parts(idx) = strAlign & parts(idx)
                End If
                iLineStart += lines(idx).Length + 1
            Next
            Me.richTextBox.Select(iSelStart, iSelLength)
            Return String.Join(strEnd, parts)
        End Get
        Set(ByVal value As String)
            ' The value is inserted at the current selection, replacing it, rather than
            ' replacing the whole document. On a new editor this sets the full text, but a
            ' second assignment adds to it. The getter always returns the whole document.
            Me.richTextBox.SelectedRtf = value
        End Set
    End Property

    ' Bouton 'Enregistrer': L'édition de texte est terminé, les changements sont confirmés
    Private Sub tsbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The caller reads OK from ShowDialog and should only then take RichText. Cancel
        ' leaves the same property readable, so discarding depends on the caller ignoring it.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ' Bouton 'Annuler': Retour a la précédente version/Aucune modification
    Private Sub tsbCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ' Supprime le texte sélectionné
    Private Sub tsbDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Assigning an empty string removes the selection without touching the clipboard,
        ' unlike Cut.
        Me.richTextBox.SelectedText = ""
    End Sub

    ' Efface le texte enrichi sélectionné et le transfert dans le presse-papier
    Private Sub tsbCut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.Cut()
    End Sub

    ' Copie le texte enrichi sélectionné et le transfert dans le presse-papier
    Private Sub tsbCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.Copy()
    End Sub

    ' Colle le texte du presse-papier
    Private Sub tsbPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.Paste()
    End Sub

    ' Fenêtre de sélection de police (Fonte)
    Private Sub tsbFont_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fontDlg As New FontDialog
        fontDlg.AllowSimulations = True
        fontDlg.AllowVectorFonts = True
        fontDlg.Font = Me.richTextBox.SelectionFont
        If fontDlg.ShowDialog() = DialogResult.OK Then
            Me.richTextBox.SelectionFont = fontDlg.Font
        End If
    End Sub

    ' Fenêtre des couleurs standards (Couleurs)
    Private Sub tsbTextColor_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim colorDlg As New ColorDialog
        colorDlg.FullOpen = True
        colorDlg.Color = Me.richTextBox.SelectionColor
        If colorDlg.ShowDialog() = DialogResult.OK Then
            ' The colour applies only on OK, so closing the dialog leaves the selection
            ' unchanged.
            Me.richTextBox.SelectionColor = colorDlg.Color
        End If
    End Sub

    ' Fenêtre des couleurs standards (Couleur d'arrière plan)
    Private Sub tsbTextBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim colorDlg As New ColorDialog
        colorDlg.FullOpen = True
        colorDlg.Color = Me.richTextBox.SelectionBackColor
        If colorDlg.ShowDialog() = DialogResult.OK Then
            Me.richTextBox.SelectionBackColor = colorDlg.Color
        End If
    End Sub

    ' Bouton 'Gras'
    Private Sub tsbBold_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SelectionFont is Nothing when the selection mixes fonts. Returning here avoids a
        ' null reference below, so the button does nothing on such a selection.
        If Me.richTextBox.SelectionFont Is Nothing Then Return
        ' Xor flips only the one style bit and keeps the others, so Bold|Italic becomes Italic
        ' and Italic becomes Bold|Italic.
        Me.richTextBox.SelectionFont = New System.Drawing.Font(Me.richTextBox.SelectionFont.FontFamily, Me.richTextBox.SelectionFont.Size, Me.richTextBox.SelectionFont.Style Xor System.Drawing.FontStyle.Bold)
    End Sub

    ' Bouton 'Italic'
    Private Sub tsbItalic_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.richTextBox.SelectionFont Is Nothing Then Return
        Me.richTextBox.SelectionFont = New System.Drawing.Font(Me.richTextBox.SelectionFont.FontFamily, Me.richTextBox.SelectionFont.Size, Me.richTextBox.SelectionFont.Style Xor System.Drawing.FontStyle.Italic)
    End Sub

    ' Bouton 'Underline'
    Private Sub tsbUnderline_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.richTextBox.SelectionFont Is Nothing Then Return
        Me.richTextBox.SelectionFont = New System.Drawing.Font(Me.richTextBox.SelectionFont.FontFamily, Me.richTextBox.SelectionFont.Size, Me.richTextBox.SelectionFont.Style Xor System.Drawing.FontStyle.Underline)
    End Sub

    ' Bouton 'Strikeout'
    Private Sub tsbStrikeout_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.richTextBox.SelectionFont Is Nothing Then Return
        Me.richTextBox.SelectionFont = New System.Drawing.Font(Me.richTextBox.SelectionFont.FontFamily, Me.richTextBox.SelectionFont.Size, Me.richTextBox.SelectionFont.Style Xor System.Drawing.FontStyle.Strikeout)
    End Sub

    ' Bouton 'AlignLeft'
    Private Sub tsbAlignLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    ' Bouton 'AlignCenter'
    Private Sub tsbAlignCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ' Bouton 'AlignRight'
    Private Sub tsbAlignRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    ' Insère l'emplacement de la date courte dans l'éditeur de texte RTF
    Private Sub tsbInsertDateShort_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Assigning SelectedText inserts the token as plain text at the caret, replacing any
        ' selection and taking the caret's formatting.
        Me.richTextBox.SelectedText = Placeholder.DateShort
    End Sub

    ' Insère l'emplacement de la date longue dans l'éditeur de texte RTF
    Private Sub tsbInsertDateLong_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectedText = Placeholder.DateLong
    End Sub

    ' Insère la position de l'heure courte dans l'éditeur de texte RTF
    Private Sub tsbInsertTimeShort_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectedText = Placeholder.TimeShort
    End Sub

    ' Insère la position de l'heure longue dans l'éditeur de texte RTF
    Private Sub tsbInsertTimeLong_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectedText = Placeholder.TimeLong
    End Sub

    ' Insère la position du numéro de page dans l'éditeur de texte RTF
    Private Sub tsbInsertPage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectedText = Placeholder.PageNr
    End Sub

    ' Insère la position du numéro d'identification unique dans l'éditeur de texte RTF
    Private Sub tsbInsertID_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectedText = Placeholder.Identity
    End Sub

    ' Insère la position du code de solution dans l'éditeur de texte RTF
    Private Sub tsbInsertSolutionText_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.richTextBox.SelectedText = Placeholder.Solution
    End Sub
End Class
