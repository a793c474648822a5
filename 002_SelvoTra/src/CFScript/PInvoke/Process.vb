Imports System.Runtime.InteropServices

Namespace CFScript.PInvoke
''' <summary>
''' Lists the device's running processes through Windows CE's toolhelp.dll: GetProcesses walks a
''' snapshot of the processes and gives a ProcessInfo for each one.
''' </summary>
Public NotInheritable Class ProcessCE

    Private Const TH32CS_SNAPPROCESS As Integer = &H2
    Private Const TH32CS_SNAPNOHEAPS As Integer = &H40000000
    Private Shared ReadOnly INVALID_HANDLE_VALUE As New IntPtr(-1)

    ''' <summary>
    ''' The process entry of Windows CE's toolhelp, with its wide-character file name.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
    Friend Structure PROCESSENTRY32
        Public dwSize As Integer
        Public cntUsage As Integer
        Public th32ProcessID As Integer
        Public th32DefaultHeapID As Integer
        Public th32ModuleID As Integer
        Public cntThreads As Integer
        Public th32ParentProcessID As Integer
        Public pcPriClassBase As Integer
        Public dwFlags As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public szExeFile As String
        Public th32MemoryBase As Integer
        Public th32AccessKey As Integer
    End Structure

    Private Declare Function CreateToolhelp32Snapshot Lib "toolhelp.dll" (ByVal iFlags As Integer, ByVal iProcessID As Integer) As IntPtr
    Private Declare Unicode Function Process32First Lib "toolhelp.dll" (ByVal iSnapshot As IntPtr, ByRef iEntry As PROCESSENTRY32) As Boolean
    Private Declare Unicode Function Process32Next Lib "toolhelp.dll" (ByVal iSnapshot As IntPtr, ByRef iEntry As PROCESSENTRY32) As Boolean
    Private Declare Function CloseToolhelp32Snapshot Lib "toolhelp.dll" (ByVal iSnapshot As IntPtr) As Boolean

    Public Shared Function GetProcesses() As ProcessInfo()
        Dim lResult As New List(Of ProcessInfo)
        Dim lSnapshot As IntPtr = CreateToolhelp32Snapshot(TH32CS_SNAPPROCESS Or TH32CS_SNAPNOHEAPS, 0)
        If lSnapshot = INVALID_HANDLE_VALUE Then
            Throw New Exception("No snapshot of the processes")
        End If
        Try
            Dim lEntry As New PROCESSENTRY32
            lEntry.dwSize = Marshal.SizeOf(lEntry)
            Dim lFound As Boolean = Process32First(lSnapshot, lEntry)
            While lFound
                lResult.Add(New ProcessInfo(lEntry))
                lFound = Process32Next(lSnapshot, lEntry)
            End While
        Finally
            CloseToolhelp32Snapshot(lSnapshot)
        End Try
        Return lResult.ToArray()
    End Function

End Class

''' <summary>
''' One process of a snapshot. The task list shows it through ToString, which gives the process
''' name, and Kill ends it through coredll.dll.
''' </summary>
Public Class ProcessInfo

    Private Declare Function OpenProcess Lib "coredll.dll" (ByVal iAccess As Integer, ByVal iInherit As Boolean, ByVal iProcessID As Integer) As IntPtr
    Private Declare Function TerminateProcess Lib "coredll.dll" (ByVal iProcess As IntPtr, ByVal iExitCode As Integer) As Boolean
    Private Declare Function CloseHandle Lib "coredll.dll" (ByVal iHandle As IntPtr) As Boolean

    Friend Sub New(ByVal iEntry As ProcessCE.PROCESSENTRY32)
        BaseAddress = iEntry.th32MemoryBase
        ThreadCount = iEntry.cntThreads
        Pid = New UIntPtr(CUInt(iEntry.th32ProcessID))
        FullPath = iEntry.szExeFile
        ParentProcessID = iEntry.th32ParentProcessID
    End Sub

    Public ReadOnly Property BaseAddress As Integer
    Public ReadOnly Property ThreadCount As Integer
    Public ReadOnly Property Pid As UIntPtr
    Public ReadOnly Property FullPath As String
    Public ReadOnly Property ParentProcessID As Integer

    ''' <summary>
    ''' Throws when the process is gone or refuses to end, so the caller can say that it failed.
    ''' </summary>
    Public Sub Kill()
        Dim lProcess As IntPtr = OpenProcess(0, False, CInt(Pid.ToUInt32()))
        If lProcess = IntPtr.Zero Then
            Throw New Exception("No such process")
        End If
        Try
            If Not TerminateProcess(lProcess, 0) Then
                Throw New Exception("The process did not end")
            End If
        Finally
            CloseHandle(lProcess)
        End Try
    End Sub

    ''' <summary>
    ''' The process name, as toolhelp's entry gives it.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return FullPath
    End Function

End Class
End Namespace
