''' <summary>
''' Entry point that enables visual styles and runs Form1 as the main window.
''' </summary>
Friend NotInheritable Class Program

  Private Sub New()
  End Sub

  <STAThread()> _
  Friend Shared Sub Main()
    Application.EnableVisualStyles()
    Application.SetCompatibleTextRenderingDefault(False)
    Application.Run(New MazeApp.Form1())
  End Sub

End Class
