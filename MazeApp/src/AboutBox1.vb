''' <summary>
''' Résumé de AboutBox1.
''' </summary>
Public NotInheritable Class AboutBox1

    Public Sub New()
        InitializeComponent()

        ' The texts are the assembly's own, set in MazeApp.vbproj.
        Me.Text = "A propos de " & My.Application.Info.ProductName
        lblProductName.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
        lblCopyright.Text = My.Application.Info.Copyright
        lblDescription.Text = My.Application.Info.Description
    End Sub

End Class
