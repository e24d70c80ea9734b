''' <summary>
''' On load it calls Get_Sys and ignores the result. The option button shows frmOption as a modal
''' dialog owned by this form.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intRtn As Integer

        intRtn = Get_Sys()
    End Sub

    Private Sub cmdOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOption.Click
        frmOption.ShowDialog(Me)
    End Sub

End Class
