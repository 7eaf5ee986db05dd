''' <summary>
''' Setup > Communication Settings: the name of the serial port, kept in CommPort.txt beside the
''' program so that the next start uses it.
''' </summary>
Public Class frmCommSettings

    Private Sub frmCommSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCommPort.Text = Communications.Comport
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim CommPortFile As String = My.Application.Info.DirectoryPath & "\CommPort.txt"
        Dim Filestream As System.IO.StreamWriter

        If txtCommPort.Text.Trim = "" Then
            MsgBox("Please enter a Com Port", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Communications.Comport = txtCommPort.Text.Trim
        Filestream = New System.IO.StreamWriter(CommPortFile)
        Filestream.WriteLine(Communications.Comport)
        Filestream.Close()
        Filestream.Dispose()
        Me.Close()

    End Sub 'cmdOK_Click

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Communications.Cancel = True
        Me.Close()
    End Sub 'cmdCancel_Click

End Class
