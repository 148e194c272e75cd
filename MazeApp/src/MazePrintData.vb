' Bundles one maze control with the draw settings to use, a mark flag, a new-row flag and a label
' text, all set by the constructor into public fields.
Imports CarreControl

''' <summary>
''' Résumé de PrintData.
''' </summary>
Friend Class MazePrintData

#Region " Fields "

    Public Control As MazeUserControl
    Public DrawData As MazeControlDrawData
    Public Mark As Boolean
    Public NewRow As Boolean
    Public Label As String

#End Region

#Region " Constructors "

    Public Sub New(ByVal mazeCtrl As MazeUserControl, ByVal mazeDrawData As MazeControlDrawData, ByVal boMark As Boolean, ByVal boNewRow As Boolean, ByVal strLabel As String)
        Control = mazeCtrl
        DrawData = mazeDrawData
        Mark = boMark
        NewRow = boNewRow
        Label = strLabel
    End Sub

#End Region

End Class
