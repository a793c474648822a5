''' <summary>
''' Stores the start arguments for pArguments and runs the application: g shows the Menu form, then
''' sleeps 100 ms and pumps messages in a loop until that form is disposed or reports pClosed, so
''' the program lives exactly as long as the menu.
''' </summary>
Friend Module Main

#Region "Properties"

    Public ReadOnly Property pArguments() As String()
        Get
            Return Main._arguments
        End Get
    End Property

#End Region

#Region "Methods"

    Private _arguments() As String

    Public Sub g(ByVal ParamArray iArguments() As String)

        Try

            ' Transfer arguments
            Main._arguments = iArguments

            ' Initial screen
            Dim lInitialForm As Menu = New SelvoTra.Menu()

            ' Show UI
            lInitialForm.Show()

            While ((Not lInitialForm Is Nothing) AndAlso ((Not lInitialForm.IsDisposed) AndAlso Not lInitialForm.pClosed))

                System.Threading.Thread.Sleep(100)
                Application.DoEvents()

            End While

        Catch iException As Exception

            ' Any exception from startup or the loop ends here, and g then returns.
            MsgBox("Error inside the application: " + iException.ToString, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")

        End Try

    End Sub

#End Region

End Module
