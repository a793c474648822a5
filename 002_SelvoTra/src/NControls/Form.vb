Namespace NControls
Public Class Form

#Region " Events "

    ''' <summary>
    ''' Raised on the first paint after construction, and again after mGoTo has cleared the flag.
    ''' </summary>
    Public Event OnShown(ByVal iSender As Object, ByVal iEventArgs As EventArgs)

#End Region

#Region " Constructors/Destructors "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        NTools.Form.mRegister(Me)

    End Sub

#End Region

    Protected Overridable Sub hOnShown(ByVal iSender As Object, _
                ByVal iEventArgs As System.EventArgs) Handles Me.OnShown

        ' Focus is set only at run time, not while a designer site is in design mode.
        If Me.Site Is Nothing OrElse (Me.Site.DesignMode = False) Then
            NTools.Focus.mSet(Me)
        End If

    End Sub

    Private _shown As Boolean
    ''' <summary>
    ''' The flag makes only the first paint raise OnShown, so later repaints don't take focus again.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal iEventArgs As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(iEventArgs)
        If _shown = False Then
            _shown = True
            RaiseEvent OnShown(Me, iEventArgs)
        End If
    End Sub

    Public Sub mGoTo(Of GType As Form)()
        ' Clearing the flag before hiding makes the next return to this screen raise OnShown
        ' again.
        _shown = False
        Dim lForm As Form = NTools.Form.mGet(Of GType)()
        lForm.Show()
        Me.Hide()
        lForm.Focus()
    End Sub

End Class
End Namespace
