Imports System.Windows

Public Class App
    Inherits Application

    <STAThread()>
    Public Shared Sub Main()
        ' Silverlight showed MainPage as the root visual; here a window holds it.
        Dim window As New Window()
        window.Content = New MainPage()

        Dim app As New App()
        app.Run(window)
    End Sub
End Class
