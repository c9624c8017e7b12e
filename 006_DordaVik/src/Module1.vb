' Holds the program's shared state and finds plugin classes by reflection. FindPlugins loads every
' .dll in a folder, and ExamineAssembly records each public, non-abstract type that implements a
' named interface as an assembly path and class name. CreateInstance later loads that assembly
' again and builds the type by name. Both FindPlugins and CreateInstance swallow load errors, so a
' failure shows up only as Nothing.
Imports System.Reflection
Module Module1

    '*****************************************************
    'Public Variables
    '*****************************************************

    Public PluginCANBufferFull As Boolean
    ''' <summary>
    ''' Four bytes, indices 0 to 3, since VB array bounds are upper bounds; the data buffer below
    ''' holds eight, 0 to 7.
    ''' </summary>
    Public PluginCANBufferID(3) As Byte
    Public PluginCANBufferData(7) As Byte

    Friend cCanMessages As New Collection
    Friend cListViewItems As New Collection
    Friend OpMode As String
    Friend HardwareMode As Boolean = False
    Friend objForm As frmMain
    Friend objHost As JALLETOR.Interfaces.IHost
    Friend TIMEOUT_VAULT As Integer = 50
    Public COMTracker As Integer = 20
    Public SourceAddressOffset As Integer
    Public CrashSim As Boolean


    Public UCGVersion As String = "N/A"
    Public DeveloperMode As Boolean
    Public ColorIndex As Integer
    Public CanColors(10) As Color
    Public Connected As Boolean

End Module

Class PluginServices
    Public Structure AvailablePlugin
        Public AssemblyPath As String
        Public ClassName As String
    End Structure


    ''' <summary>
    ''' Returns Nothing, not an empty array, when no plugin is found, so callers must test for
    ''' Nothing before reading the result.
    ''' </summary>
    Public Shared Function FindPlugins(ByVal strPath As String, ByVal strInterface As String) As AvailablePlugin()
        Dim objBuilder As New ArrayList
        Dim strFiles As String() = IO.Directory.GetFileSystemEntries(strPath, "*.dll")
        Dim iPos As Integer
        Dim PLUG() As AvailablePlugin

        For iPos = 0 To strFiles.Length - 1
            ' A file that is not a loadable .NET assembly, or whose types cannot be read, throws
            ' here and is skipped so the rest of the folder is still scanned.
            Try
                ExamineAssembly(Assembly.LoadFrom(strFiles(iPos)), strInterface, objBuilder)
            Catch ex As Exception
            End Try
        Next

        ReDim PLUG(objBuilder.Count - 1)

        If objBuilder.Count <> 0 Then
            objBuilder.CopyTo(PLUG)
            Return PLUG
        End If
        Return Nothing

    End Function

    Private Shared Sub ExamineAssembly(ByVal objDLL As System.Reflection.Assembly, ByVal strInterface As String, ByVal Plugins As ArrayList)
        Dim objClasses As Type
        For Each objClasses In objDLL.GetTypes
            If objClasses.IsPublic Then
                If Not (objClasses.Attributes And TypeAttributes.Abstract) = TypeAttributes.Abstract Then
                    ' The second argument makes the interface name match ignore case.
                    If Not objClasses.GetInterface(strInterface, True) Is Nothing Then
                        Dim obj As New AvailablePlugin
                        obj.AssemblyPath = objDLL.Location
                        obj.ClassName = objClasses.FullName
                        Plugins.Add(obj)
                    End If
                End If
            End If
        Next
    End Sub

    Public Shared Function CreateInstance(ByVal Plugin As AvailablePlugin) As Object
        Dim objPlugin As Object
        Dim objDLL As Assembly
        Try
            ' Load the DLL
            objDLL = System.Reflection.Assembly.LoadFrom(Plugin.AssemblyPath)

            '   Get the class's version of IPlugin
            objPlugin = objDLL.CreateInstance(Plugin.ClassName)

            ' Nothing also comes back when the class name is not found in the assembly, as well as
            ' from the Catch below.
            Return objPlugin

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
