''' <summary>
''' A RichTextBox that prints its text onto a page, for the header and the footer. Windows Forms
''' runs here under Mono, which has no EM_FORMATRANGE message, so each line is drawn with
''' Graphics calls: run by run of characters that share a font and a colour, and placed as its
''' paragraph is aligned.
''' </summary>
Public Class RichTextBoxPrintCtrl
    Inherits RichTextBox

    ''' <summary>
    ''' Draws the text from the top of rect down, in the units of the page's graphics; whatever
    ''' does not fit in rect is cut off. Lines are not wrapped.
    ''' </summary>
    Public Sub Print(ByVal grph As Graphics, ByVal pageBounds As Rectangle, ByVal rect As Rectangle)
        Dim format As New StringFormat(StringFormat.GenericTypographic)
        format.FormatFlags = format.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
        Dim clipOld As Region = grph.Clip
        grph.SetClip(rect)

        Dim y As Single = rect.Y
        Dim iLineStart As Integer = 0
        For Each strLine As String In Text.Split(ControlChars.Lf)
            ' The paragraph's alignment and, for an empty line, its height come from its start.
            [Select](iLineStart, 0)
            Dim alignment As HorizontalAlignment = SelectionAlignment
            Dim lineHeight As Single = SelectionFont.GetHeight(grph)

            ' Cut the line into runs of one font and one colour.
            Dim texts As New List(Of String)
            Dim fonts As New List(Of Font)
            Dim colors As New List(Of Color)
            For idx As Integer = 0 To strLine.Length - 1
                [Select](iLineStart + idx, 1)
                If texts.Count > 0 AndAlso fonts(fonts.Count - 1).Equals(SelectionFont) AndAlso colors(colors.Count - 1) = SelectionColor Then
                    texts(texts.Count - 1) &= strLine(idx)
                Else
                    texts.Add(strLine(idx))
                    fonts.Add(SelectionFont)
                    colors.Add(SelectionColor)
                End If
            Next

            Dim widths() As Single = texts.Select(Function(str, iRun) grph.MeasureString(str, fonts(iRun), PointF.Empty, format).Width).ToArray()
            For Each font As Font In fonts
                lineHeight = Math.Max(lineHeight, font.GetHeight(grph))
            Next
            Dim x As Single = rect.X
            If alignment = HorizontalAlignment.Center Then
                x += (rect.Width - widths.Sum()) / 2
            ElseIf alignment = HorizontalAlignment.Right Then
                x += rect.Width - widths.Sum()
            End If
            For iRun As Integer = 0 To texts.Count - 1
                Using brush As New SolidBrush(colors(iRun))
                    grph.DrawString(texts(iRun), fonts(iRun), brush, x, y, format)
                End Using
                x += widths(iRun)
            Next
            y += lineHeight
            iLineStart += strLine.Length + 1
        Next

        grph.Clip = clipOld
        format.Dispose()
    End Sub

End Class
