' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is
' not to be had here. It holds only VB6.ShowForm, the one member that FrmXDice calls.
Namespace Global.Microsoft.VisualBasic.Compatibility
    Friend Module VB6
        ''' <summary>
        ''' Shows the form modally with the given owner when Modal is 1, modelessly otherwise.
        ''' </summary>
        Public Sub ShowForm(ByVal Form As System.Windows.Forms.Form, ByVal Modal As Short, ByVal OwnerForm As System.Windows.Forms.Form)
            If Modal = 1 Then
                Form.ShowDialog(OwnerForm)
            Else
                Form.Show(OwnerForm)
            End If
        End Sub
    End Module
End Namespace
