''' <summary>
''' Donation form whose button opens the web site through help.InvokeGarvaTiaWebSite and shows any
''' error in a message box.
''' </summary>
Public Class frmDonation

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub cmdPaypalDonation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaypalDonation.Click
        Try

            Dim hlp As New help
            hlp.InvokeGarvaTiaWebSite()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
End Class
