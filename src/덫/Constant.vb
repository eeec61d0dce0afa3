Imports System
Imports System.IO
Imports System.Collections.Generic
Imports App
Namespace 덫
Public Class Constant
    ' 디버그 로그 경로
    Public Shared SettingsKey As New Dictionary(Of String, String)
    ''' <summary>
    ''' Shared fields initialize in textual order, so FolderPath must stay above DebugFile and
    ''' DebugPath, which each extend the previous value with a decoded suffix.
    ''' </summary>
    Public Shared FolderPath = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & StringDecoder.뎃덴()
    Public Shared DebugFile = FolderPath & StringDecoder.뎃덦()
    Public Shared DebugPath = DebugFile & StringDecoder.뎃덹()
    ' 이니셜라이징 파일 작성
    Shared Sub Initializing()
        ' Must run exactly once before the parameterless GetSQL_ConnectionString; a second call
        ' throws because Dictionary.Add rejects duplicate keys.
        SettingsKey.Add(StringDecoder.뎃댚(), StringDecoder.댙())
        SettingsKey.Add(StringDecoder.뎃댕(), StringDecoder.댙())
        SettingsKey.Add(StringDecoder.뎃댩(), StringDecoder.댙())
        SettingsKey.Add(StringDecoder.뎃덚(), StringDecoder.댙())
        SettingsKey.Add(StringDecoder.뎃덋(), False)
        If Not My.Computer.FileSystem.DirectoryExists(FolderPath) Then
            Directory.CreateDirectory(FolderPath)
        End If
        ' DebugFile is created as a directory, and DebugPath, built on it, is not created here.
        If Not My.Computer.FileSystem.DirectoryExists(DebugFile) Then
            Directory.CreateDirectory(DebugFile)
        End If
    End Sub
    ' MSSQL접속 스트링
    Public Shared Function GetSQL_ConnectionString() As String
        ' Throws KeyNotFoundException if Initializing has not filled SettingsKey.
        Dim ip As String = SettingsKey(StringDecoder.뎃댚())
        Dim instance As String = SettingsKey(StringDecoder.뎃댕())
        Dim user As String = SettingsKey(StringDecoder.뎃댩())
        Dim passwd As String = SettingsKey(StringDecoder.뎃덚())
        ' Joins the same segments in the same order as the four-argument overload: ip, passwd,
        ' instance, then user.
        Return StringDecoder.뎃댿() & ip & StringDecoder.뎃덍() & passwd & StringDecoder.뎃덅() & instance & StringDecoder.뎃덵() & user & StringDecoder.뎃댥()
    End Function

    ' MSSQL접속 스트링
    Public Shared Function GetSQL_ConnectionString(ByVal ip As String, ByVal Instance As String, ByVal user As String) As String
        ' Like the four-argument overload, but the segment carrying passwd is left out entirely.
        Return StringDecoder.뎃댿() & ip & StringDecoder.뎃덅() & Instance & StringDecoder.뎃덵() & user & StringDecoder.뎃댥()
    End Function
    ' MSSQL접속 스트링
    Public Shared Function GetSQL_ConnectionString(ByVal ip As String, ByVal Instance As String, ByVal user As String, ByVal passwd As String) As String
        Return StringDecoder.뎃댿() & ip & StringDecoder.뎃덍() & passwd & StringDecoder.뎃덅() & Instance & StringDecoder.뎃덵() & user & StringDecoder.뎃댥()
    End Function
End Class
End Namespace
