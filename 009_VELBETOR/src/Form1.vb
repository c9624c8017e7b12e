' Opens a parameter workbook in a hidden Excel instance when the form loads and looks up a PGN
' typed into TextBox2, writing the matching SPN rows into TextBox1. A timer repeatedly walks
' cCanMessages and clears each message's UpdateDisplay flag unless HaltUpdate is set. Load has to
' run first, because it sets worksheet and FileFound, which the search depends on. Closing the
' form shuts Excel down and then calls ClosePlugin.
Imports System.IO
Imports JALLETOR.Interfaces
Imports Microsoft.Office.Interop.Excel


Public Class Form1
    Private HaltUpdate As Boolean
    ''' <summary>
    ''' One Excel instance is created with the form and shared by load, search and close.
    ''' </summary>
    Private APP As New Microsoft.Office.Interop.Excel.Application
    Private worksheet As Microsoft.Office.Interop.Excel.Worksheet
    Private workbook As Microsoft.Office.Interop.Excel.Workbook
    ''' <summary>
    ''' Guards the search so worksheet is never used when the workbook was not opened.
    ''' </summary>
    Private FileFound As Boolean


    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Workbooks are closed before Quit so the Excel process is not left holding open files.
        APP.Workbooks.Close()
        APP.Quit()

        ClosePlugin()

    End Sub


    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The path is built from the executable's folder, not the current directory.
        Dim ExcelDatabaseFilePath As String = My.Application.Info.DirectoryPath & "\J1939DA_201411.xls"


        If File.Exists(ExcelDatabaseFilePath) = True Then
            workbook = APP.Workbooks.Open(ExcelDatabaseFilePath)

            worksheet = workbook.Worksheets.Item("SPNs & PGNs")

            FileFound = True
        Else
            MsgBox(ExcelDatabaseFilePath & " not found")
            FileFound = False
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If FileFound = True Then
            Dim rSearchRange As Microsoft.Office.Interop.Excel.Range = Nothing
            Dim rFirstMatch As Microsoft.Office.Interop.Excel.Range = Nothing
            ' Four leading blank lines pad the output before the PGN header.
            Dim StringToDisp As String = vbCrLf & vbCrLf & vbCrLf & vbCrLf


            ' Only a whole cell matches, so 256 does not find 65256.
            rSearchRange = worksheet.Columns(5).Cells.Find(TextBox2.Text, LookAt:=XlLookAt.xlWhole)

            If rSearchRange IsNot Nothing Then
                ' The PGN name comes from column 8 of the first match and is printed only once.
                StringToDisp &= "PGN: " & TextBox2.Text & " " & worksheet.Cells.Item(rSearchRange.Row, 8).Value & vbCrLf & vbCrLf
            End If


            ' FindNext wraps back to the first hit, so the loop ends when that address comes round
            ' again. For example, with matches in rows 10 and 12 it visits 10, then 12, then 10
            ' and exits.
            Do Until rSearchRange Is Nothing
                If rFirstMatch Is Nothing Then
                    rFirstMatch = rSearchRange
                ElseIf rSearchRange.Address() = rFirstMatch.Address() Then
                    Exit Do
                End If


                ' Columns 18, 19 and 21 to 25 hold the SPN fields for the matched row.
                Dim SPN As String = worksheet.Cells.Item(rSearchRange.Row, 18).Value
                Dim SPNName As String = worksheet.Cells.Item(rSearchRange.Row, 19).Value
                Dim SPNDescription As String = worksheet.Cells.Item(rSearchRange.Row, 21).Value
                Dim SPNLength As String = worksheet.Cells.Item(rSearchRange.Row, 22).Value
                Dim SPNResolution As String = worksheet.Cells.Item(rSearchRange.Row, 23).Value
                Dim SPNOffSet As String = worksheet.Cells.Item(rSearchRange.Row, 24).Value
                Dim SPNRange As String = worksheet.Cells.Item(rSearchRange.Row, 25).Value


                StringToDisp = StringToDisp & "SPN: " & SPNName & vbCrLf & "Pos: " & SPN & vbCrLf & "Length: " & SPNLength & vbCrLf & "Resolution: " &
                               SPNResolution & vbCrLf & "Offset: " & SPNOffSet & vbCrLf & "Range: " & SPNRange & vbCrLf & "Description: " & SPNDescription & vbCrLf
                StringToDisp = StringToDisp & "-" & vbCrLf & vbCrLf

                ' Continues from the current cell using the same whole-cell settings as the first
                ' Find.
                rSearchRange = worksheet.Columns(5).Cells.FindNext(rSearchRange)
            Loop

            TextBox1.Text = StringToDisp
        End If

    End Sub

    Sub UpdateDiplay()

        ' Any exception drops this pass, and the next tick tries again.
        Try
            For Each oMessage As IPlugin.CAN_Message In cCanMessages

                If HaltUpdate = False Then  '[true user has halted the screen display]
                    '[new information received tell user]

                    If oMessage.UpdateDisplay = True Then

                        ' Clearing the flag means each message is handled once per change.
                        oMessage.UpdateDisplay = False

                    End If
                End If
            Next

        Catch ex As Exception
            'Skip the current systick event
        End Try
    End Sub

    Private Sub tmrUpdate_Tick(sender As System.Object, e As System.EventArgs) Handles tmrUpdate.Tick
        UpdateDiplay()
    End Sub
End Class
