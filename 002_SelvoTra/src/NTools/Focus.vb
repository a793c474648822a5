Namespace NTools
''' <summary>
''' Gives a form the input focus.
''' </summary>
Public Class Focus

    Public Shared Sub mSet(ByVal pForm As NControls.Form)
        pForm.Focus()
    End Sub

End Class
End Namespace
