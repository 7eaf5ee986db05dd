''' <summary>
''' Define Axis: gives the connected unit a new axis address, then selects that axis.
''' </summary>
Public Class frmAxisDefine

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If txtNewAxis.Text.Trim = "" Then
            MsgBox("Please enter the new Axis", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If

        '*** Command   = @01~02 : the unit on axis 01 takes the axis 02
        frmMain.SerialPort1.Write("@" & Communications.Axis & "~" & txtNewAxis.Text.Trim)
        frmMain.SerialPort1.Write(vbCr)
        Communications.Pause(0.5)

        frmAxisSelect.SelectAxis(txtNewAxis.Text.Trim)
        Me.Close()

    End Sub 'cmdOK_Click

End Class
