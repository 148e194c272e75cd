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
            Dim runs As New List(Of KeyValuePair(Of String, Font))
            Dim colors As New List(Of Color)
            For idx As Integer = 0 To strLine.Length - 1
                [Select](iLineStart + idx, 1)
                If runs.Count > 0 AndAlso runs(runs.Count - 1).Value.Equals(SelectionFont) AndAlso colors(colors.Count - 1) = SelectionColor Then
                    runs(runs.Count - 1) = New KeyValuePair(Of String, Font)(runs(runs.Count - 1).Key & strLine(idx), SelectionFont)
                Else
                    runs.Add(New KeyValuePair(Of String, Font)(strLine(idx), SelectionFont))
                    colors.Add(SelectionColor)
                End If
            Next

            Dim lineWidth As Single = 0
            For Each run As KeyValuePair(Of String, Font) In runs
                lineWidth += grph.MeasureString(run.Key, run.Value, PointF.Empty, format).Width
                lineHeight = Math.Max(lineHeight, run.Value.GetHeight(grph))
            Next
            Dim x As Single = rect.X
            If alignment = HorizontalAlignment.Center Then
                x += (rect.Width - lineWidth) / 2
            ElseIf alignment = HorizontalAlignment.Right Then
                x += rect.Width - lineWidth
            End If

            For iRun As Integer = 0 To runs.Count - 1
                Using brush As New SolidBrush(colors(iRun))
                    grph.DrawString(runs(iRun).Key, runs(iRun).Value, brush, x, y, format)
                End Using
                x += grph.MeasureString(runs(iRun).Key, runs(iRun).Value, PointF.Empty, format).Width
            Next
            y += lineHeight
            iLineStart += strLine.Length + 1
        Next

        grph.Clip = clipOld
        format.Dispose()
    End Sub

End Class
