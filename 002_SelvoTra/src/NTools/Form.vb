Namespace NTools
''' <summary>
''' Registry of the program's forms: every form registers itself when it is made, and mGet hands
''' back the registered form of a type that is not disposed yet, or makes a new one, so every
''' screen and the menu exist once and Back returns to the very menu that Main.g watches.
''' </summary>
Public Class Form

    Private Shared _forms As New List(Of NControls.Form)

    Public Shared Sub mRegister(ByVal pForm As NControls.Form)
        _forms.Add(pForm)
    End Sub

    Public Shared Function mGet(Of GType As NControls.Form)() As GType
        _forms.RemoveAll(Function(q) q.IsDisposed)
        Dim lForm As GType = _forms.OfType(Of GType)().FirstOrDefault()
        If lForm Is Nothing Then
            lForm = Activator.CreateInstance(Of GType)()
        End If
        Return lForm
    End Function

End Class
End Namespace
