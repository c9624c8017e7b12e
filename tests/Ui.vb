Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the Windows Forms message loop of the test thread until a condition holds.
''' </summary>
Module Ui
    Private MainForm As DordaVik.frmMain

    ''' <summary>
    ''' Starts the host once, as clsMain does, with the plug-ins found in the test folder.
    ''' </summary>
    Public Function StartHost() As DordaVik.frmMain
        If MainForm Is Nothing Then
            MainForm = New DordaVik.frmMain(DordaVik.PluginServices.FindPlugins(AppDomain.CurrentDomain.BaseDirectory, "JALLETOR.Interfaces.IPlugin"))
            DordaVik.objForm = MainForm
            MainForm.Show()
        End If
        Return MainForm
    End Function

    ''' <summary>
    ''' Opens a plug-in from the host's menu by the name it lists.
    ''' </summary>
    Public Function OpenPlugin(ByVal Name As String) As JALLETOR.Interfaces.IPlugin
        Dim Main As DordaVik.frmMain = StartHost()
        Main.PluginsToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = Name).PerformClick()
        Return Main.OpenPlugins.Cast(Of JALLETOR.Interfaces.IPlugin).First(Function(p) p.Name = Name)
    End Function

    Public Function PumpUntil(ByVal Condition As Func(Of Boolean), Optional ByVal Milliseconds As Integer = 5000) As Boolean
        Dim Deadline As Date = Now.AddMilliseconds(Milliseconds)
        Do Until Condition()
            If Now > Deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Clicks a button whose handler opens a modal dialog of type T, reads the dialog once it is
    ''' shown and closes it.
    ''' </summary>
    Public Function ReadDialog(Of T As Form, R)(ByVal Click As Action, ByVal Read As Func(Of T, R)) As R
        Dim Result As R
        Dim Poll As New Timer With {.Interval = 50}
        AddHandler Poll.Tick, Sub()
                                  Dim Dialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Modal)
                                  If Dialog IsNot Nothing AndAlso Dialog.Visible Then
                                      Poll.Stop()
                                      Result = Read(Dialog)
                                      If Dialog.Visible Then Dialog.Close()
                                  End If
                              End Sub
        Poll.Start()
        Click()
        Poll.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' Answers the file dialog that Click opens with Path, as a user typing it and pressing Save.
    ''' </summary>
    Public Sub AnswerFileDialog(ByVal Path As String, ByVal Click As Action)
        ReadDialog(Of Form, Boolean)(Click, Function(Dialog)
                                                Dim All As New List(Of Control)
                                                Dim Walk As Action(Of Control) = Sub(c)
                                                                                     All.Add(c)
                                                                                     For Each k As Control In c.Controls : Walk(k) : Next
                                                                                 End Sub
                                                Walk(Dialog)
                                                All.OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = Path
                                                All.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                                Return True
                                            End Function)
    End Sub
End Module
