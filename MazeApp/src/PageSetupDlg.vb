' Lets the user edit page margins and maze placement held in a PageSetupData object. On load, the
' numeric boxes are filled from Parameter. Focusing a box selects a matching strip of a preview
' bitmap, which the image panel paints, and leaving a box goes back to strip zero. OK writes the
' boxes back into that same object, so a caller that assigned Parameter sees the edits, while
' Cancel leaves it untouched.
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing

Public Class PageSetupDlg

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub PageSetupDlg_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        _bmpImage = My.Resources.Resources.PageSetupImages
        ' Fuchsia pixels become transparent so the panel background shows through the preview
        ' strips.
        _bmpImage.MakeTransparent(Color.Fuchsia)

        ' -- Initialize controls
        nudHeader.Value = _psParameter.Header
        nudFooter.Value = _psParameter.Footer
        nudLeft.Value = _psParameter.Left
        nudRight.Value = _psParameter.Right

        nudMazeTop.Value = _psParameter.MazeTop
        nudMazeVertical.Value = _psParameter.MazeVertical
        nudMazeHorizontal.Value = _psParameter.MazeHorizontal
    End Sub

    Private Sub FocusEnter(ByVal sender As Object, ByVal e As EventArgs)
        _iImageIndex = 0
        If sender Is nudHeader Then _iImageIndex = 1
        If sender Is nudFooter Then _iImageIndex = 2
        If sender Is nudLeft Then _iImageIndex = 3
        If sender Is nudRight Then _iImageIndex = 4
        If sender Is nudMazeTop Then _iImageIndex = 5
        If sender Is nudMazeVertical Then _iImageIndex = 6
        If sender Is nudMazeHorizontal Then _iImageIndex = 7

        ' Selecting from position 0 with length 100 highlights the whole value, so typing replaces
        ' it instead of appending.
        DirectCast(sender, NumericUpDown).[Select](0, 100)
        pnlImage.Invalidate()
    End Sub

    Private Sub FocusLeave(ByVal sender As Object, ByVal e As EventArgs)
        _iImageIndex = 0
        pnlImage.Invalidate()
    End Sub

    Private Sub pnlImage_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Strips are 110 pixels apart, and a 109 by 145 area starting one pixel in is copied; for
        ' example, index 3 copies from x = 331.
        e.Graphics.DrawImage(_bmpImage, 0, 0, New Rectangle(_iImageIndex * 110 + 1, 0, 109, 145), GraphicsUnit.Pixel)
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        _psParameter.Header = Convert.ToInt32(nudHeader.Value)
        _psParameter.Footer = Convert.ToInt32(nudFooter.Value)
        _psParameter.Left = Convert.ToInt32(nudLeft.Value)
        _psParameter.Right = Convert.ToInt32(nudRight.Value)
        _psParameter.MazeTop = Convert.ToInt32(nudMazeTop.Value)
        _psParameter.MazeVertical = Convert.ToInt32(nudMazeVertical.Value)
        _psParameter.MazeHorizontal = Convert.ToInt32(nudMazeHorizontal.Value)

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index 0 is the neutral strip shown while no numeric box has focus.
    ''' </summary>
    Private _iImageIndex As Integer = 0
    Private _bmpImage As Bitmap = Nothing
    Private _psParameter As New PageSetupData
    Public Property Parameter() As PageSetupData
        Get
            Return _psParameter
        End Get
        Set(ByVal value As PageSetupData)
            _psParameter = value
        End Set
    End Property

End Class
