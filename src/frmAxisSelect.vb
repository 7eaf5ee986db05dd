''' <summary>
''' Select Axis: the axis address that every frame carries after the "@", kept in Axis.txt beside
''' the program so that the next start uses it.
''' </summary>
Public Class frmAxisSelect

    Private Sub frmAxisSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtAxis.Text = Communications.Axis
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If txtAxis.Text.Trim = "" Then
            MsgBox("Please enter an Axis", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SelectAxis(txtAxis.Text.Trim)
        Me.Close()

    End Sub 'cmdOK_Click

    ''' <summary>
    ''' Makes NewAxis the selected axis: saved to Axis.txt and shown on frmMain as frmMain_Load
    ''' shows it.
    ''' </summary>
    Public Shared Sub SelectAxis(ByVal NewAxis As String)

        Dim AxisFile As String = My.Application.Info.DirectoryPath & "\Axis.txt"
        Dim Filestream As System.IO.StreamWriter

        Communications.Axis = NewAxis
        Filestream = New System.IO.StreamWriter(AxisFile)
        Filestream.WriteLine(Communications.Axis)
        Filestream.Close()
        Filestream.Dispose()
        frmMain.lblSelectedAxis.Text = "Selected Axis: " & Communications.Axis

    End Sub 'SelectAxis

End Class
