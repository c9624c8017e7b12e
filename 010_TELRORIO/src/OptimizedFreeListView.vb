' The list view and tool strip of the trace windows; RAW CAN RX (001) compiles this file too.
Public Class ToolStripEx
    Inherits ToolStrip

    Public Sub New()
        MyBase.New()
    End Sub
End Class

Public Class OptimizedFreeListView
    Inherits Windows.Forms.ListView

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or _
                    ControlStyles.AllPaintingInWmPaint, True)

        SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    ' Find the first Containercontrol in the hierarchy of this control's parentage. 
    ' It can return "Nothing" if none is found. 
    Private Function FindContainerControl() As ContainerControl
        Dim ctl As Control = Me ' Start with this control 
        Dim container As ContainerControl = Nothing
        While (ctl IsNot Nothing)
            If (TypeOf ctl Is ContainerControl) Then
                container = DirectCast(ctl, ContainerControl)
                Exit While
            End If
            ctl = ctl.Parent
        End While

        Return container
    End Function

    Const WM_LBUTTONDOWN As Integer = &H201
    Const WM_RBUTTONDOWN As Integer = &H204
    Const WM_MBUTTONDOWN As Integer = &H207
    Const WM_MOUSEACTIVATE As Integer = &H21
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Try
            Select Case m.Msg
                ' The default background erase is skipped. Only the area outside the items is
                ' filled, so rows are not blanked and then redrawn, which would flicker.
                Case &H14 ' WM_ERASEBKGND
                    ' For this message WParam holds the device context to paint on.
                    Dim g As Graphics = Graphics.FromHdc(m.WParam)
                    For Each li As ListViewItem In Items
                        ' Each item's left 2 pixels stay in the fill area.
                        g.ExcludeClip(New Rectangle(li.Bounds.Left + 2, li.Bounds.Top, li.Bounds.Width - 2, li.Bounds.Height))
                    Next
                    Using br As New SolidBrush(BackColor), Clip As Region = g.Clip
                        g.FillRegion(br, Clip)
                        g.Dispose()
                    End Using
                Case WM_MOUSEACTIVATE, WM_LBUTTONDOWN, WM_RBUTTONDOWN, WM_MBUTTONDOWN
                    If Not DesignMode Then       ' avoid the infamous "object reference not set..." while in design mode.
                        Dim parentcontainer As ContainerControl = FindContainerControl()
                        If parentcontainer IsNot Nothing Then
                            ' The container is focused only when this list is not already its
                            ' active control.
                            If parentcontainer.ActiveControl IsNot Me Then       ' we only need to move the focus if we don't already have it
                                parentcontainer.Focus()
                            End If
                        End If
                    End If
                    ' The ListView itself selects the clicked row: under Mono there is no native
                    ' control behind the default window procedure to do it.
                    MyBase.WndProc(m)
                Case Else
                    MyBase.WndProc(m)
            End Select
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
    End Sub

End Class
