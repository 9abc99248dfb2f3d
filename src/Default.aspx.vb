' Page code whose custom validator passes the form when the home or business phone box, or both,
' holds text.
Imports System.Web.UI.WebControls

Public Class _Default
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub CustomValidator1_ServerValidate(source As Object, args As ServerValidateEventArgs) Handles CustomValidator1.ServerValidate

        ' Text of only spaces still counts as filled, because only null or empty text fails.
        If String.IsNullOrEmpty(txtHomePhone.Text) = False OrElse String.IsNullOrEmpty(txtBusinessPhone.Text) = False Then
            args.IsValid = True
        Else
            args.IsValid = False
        End If
    End Sub
End Class
