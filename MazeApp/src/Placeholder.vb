''' <summary>
''' Résumé de Placeholder.
''' </summary>
Public NotInheritable Class Placeholder

#Region " Properties "

    ''' <summary>
    ''' Each token is wrapped in percent signs; the fields are Shared and the constructor is
    ''' private, so they are reached only through the type.
    ''' </summary>
    Public Shared DateShort As String = "%DateShort%"
    Public Shared DateLong As String = "%DateLong%"
    Public Shared TimeShort As String = "%TimeShort%"
    Public Shared TimeLong As String = "%TimeLong%"
    Public Shared PageNr As String = "%PageNr%"
    Public Shared Identity As String = "%Identity%"
    Public Shared Solution As String = "%Solution%"

#End Region

#Region " Constructors "

    Private Sub New()
    End Sub

#End Region

End Class
