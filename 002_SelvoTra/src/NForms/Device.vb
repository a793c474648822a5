Imports Microsoft.WindowsCE.Forms

Namespace NForms
    ' ----------------------------------------------------------------------------
    '     Page : Device
    '     Note : Device window.
    '    Date  : 23.08.2010
    '   Class  : Dynamic page class.
    ' ----------------------------------------------------------------------------
    Public Class Device
        Inherits NControls.Form

        ' Constructor.
        Public Sub New()
            MyBase.New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

        ' Handle form load.
        Private Sub hOnFormLoad(ByVal iSender As Object, _
                                ByVal iEventArgs As EventArgs) Handles MyBase.Load

            ' Update info.
            Me.mUpdateInfo()
        End Sub

        ' Handle navigation back.
        Private Sub hOnNavigationBack(ByVal iSender As Object, _
                                      ByVal iEventArgs As EventArgs) Handles wBtnBack.Click
            ' Goto menu.
            Me.mGoTo(Of Menu)()

        End Sub

        ' Update info.
        Private Sub mUpdateInfo()

            ' Platform.
            wLblInfoPlatformValue.Text = SystemSettings.Platform.ToString()

            ' Orientation.
            wLblInfoOrientationValue.Text = SystemSettings.ScreenOrientation.ToString()

        End Sub

    End Class
End Namespace
