Option Strict On
Option Explicit On

Imports System


Namespace My.Resources

'''<summary>
'''  Une classe de ressource fortement typée destinée, entre autres, à la consultation des chaînes localisées.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class Resources
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MazeApp.Resources", GetType(Resources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Remplace la propriété CurrentUICulture du thread actuel pour toutes
    '''  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Friend Shared ReadOnly Property AlignCenter() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("AlignCenter", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property AlignLeft() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("AlignLeft", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property AlignRight() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("AlignRight", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ArrowDown() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ArrowDown", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ArrowLeft() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ArrowLeft", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ArrowRight() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ArrowRight", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ArrowUp() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ArrowUp", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Bold() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Bold", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property carre() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("carre", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    Friend Shared ReadOnly Property carré_magique_icône2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("carré_magique_icône2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property carre2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("carre2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property carre21() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("carre21", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Color() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Color", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Copy() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Copy", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Cut() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Cut", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Delete() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Delete", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Exit1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Exit1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Font() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Font", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Footer() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Footer", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property grille3x3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("grille3x3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Header() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Header", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property InsertDate() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("InsertDate", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property InsertID() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("InsertID", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property InsertPage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("InsertPage", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property InsertTime() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("InsertTime", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Italic() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Italic", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeCopyExercise() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeCopyExercise", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeCopySolution() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeCopySolution", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeDelete() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeDelete", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeExercise() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeExercise", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeGenerateAll() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeGenerateAll", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeGenerateItem() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeGenerateItem", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeMark() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeMark", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeNew() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeNew", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeRename() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeRename", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MazeSolution() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MazeSolution", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Minus() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Minus", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Open() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Open", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PageSetup() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PageSetup", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PageSetupImages() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PageSetupImages", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Paste() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Paste", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Plus() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Plus", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Preview() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Preview", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PreviewZoom1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PreviewZoom1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PreviewZoom2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PreviewZoom2", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PreviewZoom3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PreviewZoom3", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PreviewZoom4() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PreviewZoom4", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PreviewZoom6() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PreviewZoom6", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Print() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Print", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Save() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Save", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SaveAs() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("SaveAs", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Strikeout() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Strikeout", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property TextBackColor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("TextBackColor", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property TextColor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("TextColor", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Underline() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Underline", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Who() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Who", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
End Class

End Namespace
