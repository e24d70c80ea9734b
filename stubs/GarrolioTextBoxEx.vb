' Stand-in for the third-party text-box control GarrolioTextBoxEx.GarrolioTextBoxEx, which no
' package registry serves. Only what this program uses: a TextBox whose back colour is
' OnBackColor while it has the focus and OutBackColor when it hasn't.
Namespace Global.GarrolioTextBoxEx

    Public Class GarrolioTextBoxEx
        Inherits System.Windows.Forms.TextBox

        Public Property OnBackColor As System.Drawing.Color
        Public Property OutBackColor As System.Drawing.Color

        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            Me.BackColor = OnBackColor
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
            Me.BackColor = OutBackColor
            MyBase.OnLostFocus(e)
        End Sub
    End Class

End Namespace
