''' <summary>
''' The main menu form sends each button click, and certain start-up arguments, to mGoTo with a
''' target form type. The Exit button closes the form only after a Yes answer. On the first
''' Activated event the form appends a version to the title and then applies the start-up arguments,
''' so the version text is in place before any screen opens from an argument. _closed is set when
''' the form closes and is exposed read-only through pClosed.
''' </summary>
Public Class Menu
    Inherits SelvoTra.NControls.Form

#Region "Fields"
    ''' <summary>
    ''' Activated fires every time the form regains focus, such as after returning from another
    ''' screen, so this flag makes initialization run once.
    ''' </summary>
    Private _initialized As Boolean
    Private _closed As Boolean
#End Region

    Private Sub hOnFormActivated(ByVal iSender As Object, ByVal iEventArgs As System.EventArgs) Handles MyBase.Activated
        If (Me._initialized) Then
            Return
        End If
        ' The flag is set before the init calls, so a reactivation caused by mInitArguments
        ' opening another form cannot run initialization again.
        Me._initialized = True
        Me.mInitVersion()
        Me.mInitArguments()
    End Sub

    Private Sub hOnFormClosed(ByVal iSender As Object, ByVal iEventArgs As System.EventArgs) Handles MyBase.Closed
        Me._closed = True
    End Sub

#Region "Private handlers"
    Private Sub hOnMenuSuggwords(ByVal iSender As Object, ByVal iEventArgs As EventArgs) Handles wBtnMenuSuggwords.Click
        Me.mGoTo(Of NForms.Suggwords)()
    End Sub
    Private Sub hOnMenuTaskMgr(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wBtnMenuTaskMgr.Click
        Me.mGoTo(Of NForms.TaskMgr)()
    End Sub
    Private Sub hOnMenuRestart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wBtnMenuRestart.Click
        Me.mGoTo(Of NForms.Restart)()
    End Sub
    Private Sub hOnMenuNetwork(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wBtnMenuNetwork.Click
        Me.mGoTo(Of NForms.Network)()
    End Sub
    Private Sub hOnMenuDevice(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wBtnMenuDevice.Click
        Me.mGoTo(Of NForms.Device)()
    End Sub
    Private Sub hOnMenuBrowser(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wBtnMenuBrowser.Click
        Me.mGoTo(Of NForms.Browser)()
    End Sub
    Private Sub hOnMenuLanguage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wBtnMenuLanguage.Click
        Me.mGoTo(Of NForms.Language)()
    End Sub
    Private Sub hOnMenuExit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wBtnMenuExit.Click
        ' Any answer other than Yes leaves the menu open.
        If MsgBox("Are you sure?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
        Me.Close()
    End Sub
#End Region

#Region "Methods"
    Private Sub mInitVersion()
        Try
            Dim vAppName As String = AppDomain.CurrentDomain.FriendlyName
            ' Under the Visual Studio hosting process the domain name carries a ".vshost.exe"
            ' suffix, which is replaced so LoadFrom finds the real executable. For example,
            ' "X.vshost.exe" becomes "X.exe".
            If vAppName.EndsWith(".vshost.exe") Then
                vAppName = vAppName.Substring(0, vAppName.Length - ".vshost.exe".Length) + ".exe"
            End If
            Dim vAssembly As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(vAppName)
            Dim vAttTypeName As String = "System.Reflection.AssemblyInformationalVersionAttribute"
            Dim vAttributes = vAssembly.GetCustomAttributes(True).Where(Function(q) q.GetType().FullName = vAttTypeName).ToList()
            ' If the attribute is absent the title stays unchanged, and any exception in loading
            ' or reflection appends "(v.unknown)" instead.
            If (vAttributes.Count > 0) Then
                Dim vAtt As Object = vAttributes.First()
                Dim vProp = vAtt.GetType().GetProperty("InformationalVersion")
                With Me.wLblTitle
                    .Text += " (v." + DirectCast(vProp.GetValue(vAtt, Nothing), String) + ")"
                End With
            End If
        Catch ex As Exception
            With Me.wLblTitle
                .Text += " (v.unknown)"
            End With
        End Try
    End Sub

    Private Sub mInitArguments()
        ' Arguments are lowercased, so "/TAB:TaskMgr" matches, but Contains needs the whole
        ' argument to match exactly. The checks are independent, so several tab arguments each
        ' open their screen in the order suggwords, taskmgr, restart.
        Dim vArguments() As String = Main.pArguments.Select(Function(q) q.ToLower()).ToArray()
        If (vArguments.Contains("/tab:suggwords")) Then
            Me.mGoTo(Of NForms.Suggwords)()
        End If
        If (vArguments.Contains("/tab:taskmgr")) Then
            Me.mGoTo(Of NForms.TaskMgr)()
        End If
        If (vArguments.Contains("/tab:restart")) Then
            Me.mGoTo(Of NForms.Restart)()
        End If
    End Sub


#End Region

#Region "Properties"
    ''' <summary>
    ''' Set only by the Closed handler, and never reset once True.
    ''' </summary>
    Public ReadOnly Property pClosed() As Boolean
        Get
            Return Me._closed
        End Get
    End Property
#End Region

End Class
