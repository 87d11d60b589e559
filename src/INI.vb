Imports System.Text
Imports System.Runtime.InteropServices

''' <summary>
''' Both wrappers take the section name (strKey) before the item name, and the path should be full
''' because Windows looks up a bare file name in the Windows directory.
''' </summary>
Module INI
    'Escreve variaveis no arquivo INI
    <DllImport("kernel32.dll", EntryPoint:="WritePrivateProfileString", SetLastError:=True)> _
    Public Function WritePrivateProfileString(ByVal lpApplicationName As _
             String, ByVal lpKeyName As String, ByVal lpString As String, _
          ByVal lpFileName As String) As Integer
    End Function

    'le variaveis no arquivo INI
    <DllImport("kernel32.dll", EntryPoint:="GetPrivateProfileString", SetLastError:=True)> _
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal _
            lpKeyName As String, ByVal lpDefault As String, ByVal _
            lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal _
            lpFileName As String) As Integer
    End Function

    Public Function lerINI(ByVal strIniFile As String, ByVal strKey As _
            String, ByVal strItem As String) As String
        'Configurações INI 
        Dim retVal As Integer
        Dim buffer As New StringBuilder(255)
        ' The 255-character buffer includes the terminator, so longer values are cut to 254
        ' characters, and a missing file, section or item gives the empty default.
        retVal = GetPrivateProfileString(strKey, strItem, _
              "",
              buffer, 255, strIniFile)
        Return buffer.ToString()
    End Function

    Public Function escreveINI(ByVal strIniFile As String, ByVal strKey As _
            String, ByVal strItem As String, ByVal strValue As String) _
            As Boolean
        Dim intRet As Integer
        Dim bolRet As Boolean
        ' Windows creates the file and section when they are absent, and passing Nothing as
        ' strValue deletes the item.
        intRet = WritePrivateProfileString(strKey, strItem, strValue, _
              strIniFile)
        ' The Win32 call returns zero on failure, so any nonzero result reports success.
        bolRet = (intRet <> 0)
        Return bolRet
    End Function
End Module
