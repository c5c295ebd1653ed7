' Stand-in for Support.ShowForm of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility),
' which Mono does not ship: only the member this program calls.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Public Sub ShowForm(ByVal Form As System.Windows.Forms.Form, Optional ByVal Modal As Integer = 0, Optional ByVal OwnerForm As System.Windows.Forms.Form = Nothing)
            If Modal = 1 Then
                Form.ShowDialog(OwnerForm)
            Else
                Form.Show()
            End If
        End Sub

    End Module

End Namespace
