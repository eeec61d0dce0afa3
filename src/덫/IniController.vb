Imports System
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports App
Namespace 덫
''' <summary>
''' Reads and writes keys in INI-style files through the kernel32 ANSI profile-string calls. Both
''' wrappers swap a file name equal to StringDecoder.뎃댽() for Constant.DebugPath before the call.
''' Reading trims a fixed 150-character buffer to the length the API reports, and writing reports
''' success as a Boolean.
''' </summary>
Module IniController
    '================================================ 게임설정값 읽기 ======================================================
    '============================================ 제한사항 : 옵션값, 문장 전체 읽기만 가능
    ' 옵션 및 값, 문장 전체를 읽어옴 -> FileName (Ini)파일,  Main (읽고싶은 옵션),  Section (사용자가 지정한 구역)
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" ( _
  ByVal lpApplicationName As String, _
  ByVal lpKeyName As String, _
  ByVal lpDefault As String, _
  ByVal lpReturnString As String, _
  ByVal nSize As Integer, _
  ByVal lpFileName As String) As Integer
    '=====================================================================================================================

    '=====================================================================================================================
    Private Declare Function WritePrivateProfileStringApi Lib "kernel32" Alias "WritePrivateProfileStringA" ( _
        ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String) As Long

    Function GetPrivateProfileString(ByVal section As String, ByVal key As String, Optional ByVal fileName As String = "Default") As String
        If fileName = StringDecoder.뎃댽() Then
            fileName = Constant.DebugPath
        End If
        Dim length As Long
        ' The API writes into this preallocated buffer, so it must already hold 150 characters.
        Dim buffer As String = New String(" ", 150)
        Dim defaultValue As String = New String(" ", 150)
        ' Passing six arguments selects the kernel32 declaration rather than this three-argument
        ' wrapper.
        length = GetPrivateProfileString(section, key, defaultValue, buffer, 150, fileName)
        ' For example, a stored value "abc" returns 3, so only "abc" comes back and not the
        ' padding spaces.
        Return Mid(buffer, 1, length)
    End Function

    ' 지정된 값을 기록할 때 사용 -> FileName (Ini)파일, Main (옵션값), Value (입력하고싶은 값), Section (사용자가 지정한 구역)
    Function WritePrivateProfileString(ByVal section As String, ByVal key As String, ByVal value As String, Optional ByVal fileName As String = "Default") As Boolean
        If fileName = StringDecoder.뎃댽() Then
            fileName = Constant.DebugPath
        End If

        ' The API returns nonzero on success and zero on failure.
        Return WritePrivateProfileStringApi(section, key, value, fileName) <> 0
    End Function
End Module
End Namespace
