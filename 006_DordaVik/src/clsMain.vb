' Entry point: finds IPlugin implementations in the executable's folder, takes the first
' command-line argument as OpMode, then runs the main form built with those plugins.
Imports JALLETOR.Interfaces
Friend Class clsMain

    <STAThread()> _
    Public Shared Sub Main()
        Dim Plugins() As PluginServices.AvailablePlugin = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "JALLETOR.Interfaces.IPlugin")
        Dim ComLineArg As String() = Environment.GetCommandLineArgs
        ' Element 0 is the program path, so a bound above 0 means a real argument exists.
        If ComLineArg.GetUpperBound(0) > 0 Then
            OpMode = ComLineArg(1)
        Else
            OpMode = Nothing
        End If
        objForm = New DordaVik.frmMain(Plugins)
        Application.Run(objForm)
    End Sub

End Class
