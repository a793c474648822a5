''' <summary>
''' Start of the program: hands the start arguments to Main.g, which lives as long as the menu.
''' </summary>
Friend Class Program

    Public Shared Sub Main(ByVal iArguments() As String)
        SelvoTra.Main.g(iArguments)
    End Sub

End Class
