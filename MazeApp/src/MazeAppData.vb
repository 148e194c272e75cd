' Holds the application's saved settings and maze list as serializable classes. MazeAppData owns a
' MazeLayoutData, which holds page margins in PageSetupData, header and footer text, and label
' style in LabelData. It also owns a list of MazeItemData. Each item keeps generation and draw
' settings and builds Count MazeUserControl instances from its generation data. Font, Color and
' the controls list are excluded from XML, so fonts and colours travel through FontXml and
' ColorXml. Controls built in a constructor use default settings, so they must be regenerated once
' loaded properties are set.
Imports CarreControl

#Region " Page setup data "

''' <summary>
''' Résumé de PageSetupData.
''' </summary>
<Serializable()> _
Public Class PageSetupData

#Region " Attributes "

    ''' <summary>
    ''' Converts millimetres to hundredths of an inch, since 100 / 25.4 = 3.937…; each *100Inch
    ''' property multiplies by it and rounds with CInt.
    ''' </summary>
    Private Const _dMMto100Inch As Double = 3.937007874015748

#End Region

#Region " Properties (in mm) "

#Region " Header "

    ''' <summary>
    ''' Margins here are whole millimetres; the default header is 10 mm.
    ''' </summary>
    Private _iHeader As Integer = 10
    Public Property Header() As Integer
        Get
            Return _iHeader
        End Get
        Set(ByVal value As Integer)
            _iHeader = value
        End Set
    End Property
    ''' <summary>
    ''' CInt rounds to the nearest integer, so the default 10 mm gives 39.37 and becomes 39.
    ''' </summary>
    Public ReadOnly Property Header100Inch() As Integer
        Get
            Return CInt(_iHeader * _dMMto100Inch)
        End Get
    End Property

#End Region

#Region " Footer "

    Private _iFooter As Integer = 16
    Public Property Footer() As Integer
        Get
            Return _iFooter
        End Get
        Set(ByVal value As Integer)
            _iFooter = value
        End Set
    End Property
    ''' <summary>
    ''' The default 16 mm gives 62.99, which becomes 63.
    ''' </summary>
    Public ReadOnly Property Footer100Inch() As Integer
        Get
            Return CInt(_iFooter * _dMMto100Inch)
        End Get
    End Property

#End Region

#Region " Left "

    Private _iLeft As Integer = 20
    Public Property Left() As Integer
        Get
            Return _iLeft
        End Get
        Set(ByVal value As Integer)
            _iLeft = value
        End Set
    End Property
    ''' <summary>
    ''' The default 20 mm gives 78.74, which becomes 79.
    ''' </summary>
    Public ReadOnly Property Left100Inch() As Integer
        Get
            Return CInt(_iLeft * _dMMto100Inch)
        End Get
    End Property

#End Region

#Region " Right "

    Private _iRight As Integer = 10
    Public Property Right() As Integer
        Get
            Return _iRight
        End Get
        Set(ByVal value As Integer)
            _iRight = value
        End Set
    End Property
    ''' <summary>
    ''' The default 10 mm gives 39.37, which becomes 39.
    ''' </summary>
    Public ReadOnly Property Right100Inch() As Integer
        Get
            Return CInt(_iRight * _dMMto100Inch)
        End Get
    End Property

#End Region

#Region " Maze top "

    Private _iMazeTop As Integer = 35
    Public Property MazeTop() As Integer
        Get
            Return _iMazeTop
        End Get
        Set(ByVal value As Integer)
            _iMazeTop = value
        End Set
    End Property
    ''' <summary>
    ''' The default 35 mm gives 137.8, which becomes 138.
    ''' </summary>
    Public ReadOnly Property MazeTop100Inch() As Integer
        Get
            Return CInt(_iMazeTop * _dMMto100Inch)
        End Get
    End Property

#End Region

#Region " Maze vertical "

    ''' <summary>
    ''' Stored in millimetres like the other values, default 5.
    ''' </summary>
    Private _iMazeVertical As Integer = 5
    Public Property MazeVertical() As Integer
        Get
            Return _iMazeVertical
        End Get
        Set(ByVal value As Integer)
            _iMazeVertical = value
        End Set
    End Property
    ''' <summary>
    ''' The default 5 mm gives 19.69, which becomes 20.
    ''' </summary>
    Public ReadOnly Property MazeVertical100Inch() As Integer
        Get
            Return CInt(_iMazeVertical * _dMMto100Inch)
        End Get
    End Property

#End Region

#Region " Maze horizontal "

    Private _iMazeHorizontal As Integer = 10
    Public Property MazeHorizontal() As Integer
        Get
            Return _iMazeHorizontal
        End Get
        Set(ByVal value As Integer)
            _iMazeHorizontal = value
        End Set
    End Property
    ''' <summary>
    ''' The default 10 mm gives 39.37, which becomes 39.
    ''' </summary>
    Public ReadOnly Property MazeHorizontal100Inch() As Integer
        Get
            Return CInt(_iMazeHorizontal * _dMMto100Inch)
        End Get
    End Property

#End Region

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Keeps every field default; XmlSerializer needs a parameterless constructor.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes all seven values in millimetres in the order header, footer, left, right, maze top,
    ''' vertical, horizontal; nothing is checked, so negative or zero values are stored as given.
    ''' </summary>
    Public Sub New(ByVal iHeader As Integer, _
                   ByVal iFooter As Integer, _
                   ByVal iLeft As Integer, _
                   ByVal iRight As Integer, _
                   ByVal iMazeTop As Integer, _
                   ByVal iMazeVertical As Integer, _
                   ByVal iMazeHorizontal As Integer)
        _iHeader = iHeader
        _iFooter = iFooter
        _iLeft = iLeft
        _iRight = iRight
        _iMazeTop = iMazeTop
        _iMazeVertical = iMazeVertical
        _iMazeHorizontal = iMazeHorizontal
    End Sub

#End Region

End Class

#End Region

#Region " Label data "

''' <summary>
''' Résumé de LabelData.
''' </summary>
<Serializable()> _
Public Class LabelData

#Region " Properties "

    Private _boShowLabel As Boolean = True
    Public Property ShowLabel() As Boolean
        Get
            Return _boShowLabel
        End Get
        Set(ByVal value As Boolean)
            _boShowLabel = value
        End Set
    End Property
    Private _eLocation As ELabelLocation = ELabelLocation.Haut
    Public Property Location() As ELabelLocation
        Get
            Return _eLocation
        End Get
        Set(ByVal value As ELabelLocation)
            _eLocation = value
        End Set
    End Property
    Private _boShowNumbers As Boolean = True
    Public Property ShowNumbers() As Boolean
        Get
            Return _boShowNumbers
        End Get
        Set(ByVal value As Boolean)
            _boShowNumbers = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Arial 10 regular; the field is shared by Font and FontXml.
    ''' </summary>
    Private _font As Font = New Font("Arial", 10, FontStyle.Regular)
    ''' <summary>
    ''' System.Drawing.Font cannot be XML-serialized, so it is skipped here and saved through
    ''' FontXml.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Font() As Font
        Get
            Return _font
        End Get
        Set(ByVal value As Font)
            _font = value
        End Set
    End Property
    Public Property FontXml() As XmlFont
        Get
            ' Builds a new XmlFont on each read, so changing the returned object does not change
            ' the label font.
            Return New XmlFont(_font.Name, _font.Size, _font.Style)
        End Get
        Set(ByVal value As XmlFont)
            ' Rebuilds the Font from family, size and style, so the value must not be Nothing.
            _font = New Font(value.Family, value.Size, value.Style)
        End Set
    End Property
    Private _color As Color = Color.Black
    ''' <summary>
    ''' Skipped by XML like Font; ColorXml carries the colour instead.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Color() As Color
        Get
            Return _color
        End Get
        Set(ByVal value As Color)
            _color = value
        End Set
    End Property
    Public Property ColorXml() As XmlColor
        Get
            ' Splits the colour into its alpha, red, green and blue bytes so each is serialized as
            ' a number.
            Return New XmlColor(_color.A, _color.R, _color.G, _color.B)
        End Get
        Set(ByVal value As XmlColor)
            ' Color.FromArgb gives back the same channels, but a named colour such as Black
            ' returns as an unnamed ARGB value.
            _color = Color.FromArgb(value.A, value.R, value.G, value.B)
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
    End Sub

#End Region

End Class

#End Region

#Region " Maze layout data "

''' <summary>
''' Résumé de MazeLayoutData.
''' </summary>
<Serializable()> _
Public Class MazeLayoutData

#Region " Properties "

    ''' <summary>
    ''' Starts with the PageSetupData defaults; the setter replaces the whole object rather than
    ''' copying values into it.
    ''' </summary>
    Private _psParameter As New PageSetupData
    Public Property PageSetup() As PageSetupData
        Get
            Return _psParameter
        End Get
        Set(ByVal value As PageSetupData)
            _psParameter = value
        End Set
    End Property
    ''' <summary>
    ''' Free text for the page header, empty by default.
    ''' </summary>
    Private _strHeader As String = String.Empty
    Public Property Header() As String
        Get
            Return _strHeader
        End Get
        Set(ByVal value As String)
            _strHeader = value
        End Set
    End Property
    Private _strFooter As String = String.Empty
    Public Property Footer() As String
        Get
            Return _strFooter
        End Get
        Set(ByVal value As String)
            _strFooter = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to True.
    ''' </summary>
    Private _boShowSolutionPage As Boolean = True
    Public Property ShowSolutionPage() As Boolean
        Get
            Return _boShowSolutionPage
        End Get
        Set(ByVal value As Boolean)
            _boShowSolutionPage = value
        End Set
    End Property
    Private _label As New LabelData
    Public Property Label() As LabelData
        Get
            Return _label
        End Get
        Set(ByVal value As LabelData)
            _label = value
        End Set
    End Property
#End Region

#Region " Constructors "

    Public Sub New()

    End Sub

#End Region

End Class

#End Region

#Region " Maze item data "

''' <summary>
''' Résumé de MazeItemData.
''' </summary>
<Serializable()> _
Public Class MazeItemData

#Region " Attributes "

    ''' <summary>
    ''' A public shared counter used by every MazeItemData; each construction adds one, including
    ''' items created by the XML deserializer before their stored Name is applied.
    ''' </summary>
    Public Shared _iNumber As Integer = 0

#End Region

#Region " Properties "

    Private _strName As String = String.Empty
    Public Property Name() As String
        Get
            Return _strName
        End Get
        Set(ByVal value As String)
            _strName = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to True.
    ''' </summary>
    Private _boNewRow As Boolean = True
    Public Property NewRow() As Boolean
        Get
            Return _boNewRow
        End Get
        Set(ByVal value As Boolean)
            _boNewRow = value
        End Set
    End Property
    ''' <summary>
    ''' Number of controls GenerateMazeControls builds; zero or a negative value yields an empty
    ''' list, because the loop runs from 0 to Count - 1.
    ''' </summary>
    Private _iCount As Integer = 1
    Public Property Count() As Integer
        Get
            Return _iCount
        End Get
        Set(ByVal value As Integer)
            _iCount = value
        End Set
    End Property
    ''' <summary>
    ''' Passed to every control built in GenerateMazeControls; replacing it does not affect existing
    ''' controls until they are regenerated.
    ''' </summary>
    Private _genParam As New MazeControlGenerationData
    Public Property GenerationData() As MazeControlGenerationData
        Get
            Return _genParam
        End Get
        Set(ByVal value As MazeControlGenerationData)
            _genParam = value
        End Set
    End Property
    Private _drawExerciseParam As New MazeControlDrawData
    Public Property ExerciseData() As MazeControlDrawData
        Get
            Return _drawExerciseParam
        End Get
        Set(ByVal value As MazeControlDrawData)
            _drawExerciseParam = value
        End Set
    End Property
    ''' <summary>
    ''' Starts like the exercise settings except ShowSolution is True, so one item carries both an
    ''' exercise and a solution drawing setup.
    ''' </summary>
    Private _drawSolutionParam As New MazeControlDrawData With {.ShowSolution = True}
    Public Property SolutionData() As MazeControlDrawData
        Get
            Return _drawSolutionParam
        End Get
        Set(ByVal value As MazeControlDrawData)
            _drawSolutionParam = value
        End Set
    End Property
    Private _controls As New List(Of MazeUserControl)
    ''' <summary>
    ''' Not serialized; its contents exist only after GenerateMazeControls runs.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property MazeControls() As List(Of MazeUserControl)
        Get
            Return _controls
        End Get
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Names the item after the shared counter, so the third item created is "Carré 3". It then
    ''' builds one control from the default generation data.
    ''' </summary>
    Public Sub New()
        _iNumber += 1
        _strName = "Carré " & _iNumber.ToString
        GenerateMazeControls()
    End Sub

#End Region

#Region " Overrides methods "

    ''' <summary>
    ''' Returns the name, so controls that display objects through ToString show it.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _strName
    End Function

#End Region

#Region " Operations "

    ''' <summary>
    ''' Discards all existing controls and their mazes, then builds Count new ones sharing the same
    ''' generation data object. For example, Count = 3 gives three controls, each with GenerateCarre
    ''' already called.
    ''' </summary>
    Public Sub GenerateMazeControls()
        _controls.Clear()
        For iRow As Integer = 0 To _iCount - 1
            Dim mzctrl As New MazeUserControl(_genParam)
            mzctrl.GenerateCarre()
            _controls.Add(mzctrl)
        Next
    End Sub

#End Region

End Class

#End Region

#Region " Main object "

''' <summary>
''' Résumé de MazeAppData.
''' </summary>
<Serializable()> _
Public Class MazeAppData

#Region " Properties "

    Private _mazeLayout As New MazeLayoutData
    Public Property Layout() As MazeLayoutData
        Get
            Return _mazeLayout
        End Get
        Set(ByVal value As MazeLayoutData)
            _mazeLayout = value
        End Set
    End Property
    Private _mazeList As New List(Of MazeItemData)
    ''' <summary>
    ''' Each list element is written as a MazeItem XML element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("MazeItem")> _
    Public Property MazeList() As List(Of MazeItemData)
        Get
            Return _mazeList
        End Get
        Set(ByVal value As List(Of MazeItemData))
            _mazeList = value
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New()

    End Sub

#End Region

#Region " Operations "

    ''' <summary>
    ''' Regenerates every item in list order; an empty list does nothing.
    ''' </summary>
    Public Sub GenerateMazeControls()
        For iMaze As Integer = 0 To _mazeList.Count - 1
            _mazeList(iMaze).GenerateMazeControls()
        Next
    End Sub

#End Region

End Class

#End Region
