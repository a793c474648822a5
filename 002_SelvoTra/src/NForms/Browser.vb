Namespace NForms

    ' ----------------------------------------------------------------------------
    '     Page : Browser
    '     Note : Browser window.
    '    Date  : 23.08.2010
    '   Class  : Dynamic page class.
    ' ----------------------------------------------------------------------------
    Public Class Browser
        Inherits NControls.Form

        ' --- Event handlers.

        ' Handle key press on the address textbox.
        Private Sub hOnAddressKeyDown(ByVal iSender As Object, _
                                      ByVal iEventArgs As System.Windows.Forms.KeyEventArgs) Handles wTxtBrowseAddress.KeyDown

            ' Enter.
            If iEventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
                Me.hOnNavigationCheck(iSender, iEventArgs)
            End If

        End Sub

        ' Handle checking navigation.
        Private Sub hOnNavigationCheck(ByVal iSender As Object, _
                                       ByVal iEventArgs As EventArgs) Handles wBtnBrowseCheck.Click

            ' Disable.
            wBtnBrowseCheck.Enabled = False

            ' Try-catch.
            Try

                ' Setup certificate policy.
                System.Net.ServicePointManager.CertificatePolicy = New NControls.CertificatePolicy()

                ' Init request/response.
                Dim iRequest As System.Net.HttpWebRequest
                Dim iResponse As System.Net.HttpWebResponse

                ' Get address.
                Dim iAddress As New System.Uri(wTxtBrowseAddress.Text)

                ' Setup request.
                iRequest = System.Net.WebRequest.Create(iAddress)

                ' Get response.
                iResponse = iRequest.GetResponse()
                Using iStream As New System.IO.StreamReader(iResponse.GetResponseStream())

                    ' Set text.
                    Me.wWebDefault.DocumentText = iStream.ReadToEnd()
                    Me.wWebDefault.Update()
                End Using

                ' Catch-ops.
            Catch iException As Exception
                MsgBox("Failed checking", MsgBoxStyle.Critical, "Failed")
            End Try

            ' Enable.
            wBtnBrowseCheck.Enabled = True
        End Sub

        ' Handle navigation back.
        Private Sub hOnNavigationBack(ByVal iSender As Object, _
                                      ByVal iEventArgs As EventArgs) Handles wBtnBack.Click
            ' Goto menu.
            Me.mGoTo(Of Menu)()

        End Sub

    End Class
End Namespace
