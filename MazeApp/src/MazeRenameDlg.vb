''' <summary>
''' Résumé de MazeRenameDlg.
''' </summary>
Partial Public Class MazeRenameDlg

#Region " Properties "

    ''' <summary>
    ''' Reads and writes the text box directly, so a name set before the dialog is shown becomes its
    ''' initial text.
    ''' </summary>
    Public Property MazeName() As String
        Get
            Return tbxName.Text
        End Get
        Set(ByVal value As String)
            tbxName.Text = value
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        Me.InitializeComponent()
    End Sub

#End Region

#Region " Events handlers "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Trims first, so a name of only spaces becomes empty and the dialog returns Cancel; the
        ' caller sees OK only with a non-empty name.
        tbxName.Text = tbxName.Text.Trim()
        Me.DialogResult = If(String.IsNullOrEmpty(tbxName.Text), System.Windows.Forms.DialogResult.Cancel, System.Windows.Forms.DialogResult.OK)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

End Class
