''' <summary>
''' Dialog for editing shared settings: on load it copies the two time strings, intTaisyoData and
''' intDayMatome into its controls; on save it writes the control values back to those shared
''' variables and calls Put_Sys before closing. Cancel closes without touching the shared values.
''' </summary>
Public Class frmOption

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim intRtn As Integer
        '-------------------------- Ver1.0.1.0 ------------ START ------------
        strTimeGozen = txtGozen.Text
        strTimeGogo = txtGogo.Text
        '-------------------------- Ver1.0.1.0 ------------ E N D ------------
        If optData1.Checked = True Then
            intTaisyoData = 0
        Else
            intTaisyoData = 1
        End If
        If chkMatome.Checked = False Then
            intDayMatome = 0
        Else
            intDayMatome = 1
        End If
        intRtn = Put_Sys()
        Me.Close()

    End Sub

    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = frmMain.Icon

        txtGozen.Text = strTimeGozen
        txtGogo.Text = strTimeGogo

        ' Any nonzero value selects optData2, so a load-then-save round trip normalizes
        ' intTaisyoData to 0 or 1.
        If intTaisyoData = 0 Then
            optData1.Checked = True
        Else
            optData2.Checked = True
        End If

        ' Likewise, any nonzero intDayMatome checks the box.
        If intDayMatome = 0 Then
            chkMatome.Checked = False
        Else
            chkMatome.Checked = True
        End If
    End Sub

End Class
