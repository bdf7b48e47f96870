Imports System
Imports System.Text
Imports System.Runtime.InteropServices

''' <summary>
''' Only shared members can be used; values are read through coredll.dll registry functions.
''' </summary>
Public Class Registry

    ' Disallow anyone to call the constructor:
    Private Sub New()
    End Sub

    ' Get a string or integer value of a specified value from the registry.
    Public Shared Function GetString(ByVal rootKey As RootKey, ByVal keyName As String, ByVal valueName As String) As String
        ' Initialize to an empty string:
        Dim result As String = ""
        ' All errors are swallowed; a missing key, missing value or failed call each yields
        ' the empty string.
        Try
            Dim data As Byte() = GetValue(rootKey, keyName, valueName)
            If Not (data Is Nothing) Then
                ' The value bytes are decoded as UTF-16, without the terminating null character.
                result = Encoding.Unicode.GetString(data, 0, data.Length).TrimEnd(ChrW(0))
            End If
        Catch
        End Try
        Return result
    End Function

    Public Shared Function GetInt(ByVal rootKey As RootKey, ByVal keyName As String, ByVal valueName As String) As Integer
        ' Initialize to zero:
        Dim result As Integer = 0
        Try
            Dim data As Byte() = GetValue(rootKey, keyName, valueName)
            If Not (data Is Nothing) Then
                ' The first four bytes are read in machine order; for example, 10 27 00 00
                ' gives 10000. Shorter data throws, and the result stays 0.
                result = BitConverter.ToInt32(data, 0)
            End If
        Catch
        End Try
        Return result
    End Function

    Private Shared Function GetValue(ByVal rootKey As RootKey, ByVal keyName As String, ByVal valueName As String) As Byte()
        Dim result As Byte() = Nothing
        Dim hKey As Integer = 0
        Try
            ' Try to open the specified registry key in the specified RootKey.
            If (Registry.WinApi.RegOpenKeyEx(rootKey, keyName, 0, 0, hKey) = 0) Then
                ' Try to get the size of the value.
                Dim dataSize As Integer = 0
                Dim lpType As Integer = 0
                ' The first query passes no buffer and only fills dataSize with the byte count
                ' needed; the second reads into a buffer of that size.
                Registry.WinApi.RegQueryValueEx(hKey, valueName, 0, lpType, Nothing, dataSize)
                ' A zero size, such as a missing or empty value, returns Nothing.
                If (dataSize <> 0) Then
                    ' Try to read the value.
                    result = New Byte(dataSize - 1) {}
                    Registry.WinApi.RegQueryValueEx(hKey, valueName, 0, lpType, result, dataSize)
                End If
            End If
        Finally
            ' hKey stays 0 when the open fails, so only a key that was opened is closed.
            If (hKey <> 0) Then
                Registry.WinApi.RegCloseKey(hKey)
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' &amp;H literals are Integer, so these are negative numbers with the bit patterns of the
    ''' Win32 predefined root handles, passed straight through as hKey.
    ''' </summary>
    Public Enum RootKey As Integer
        ClassesRoot = &H80000000
        CurrentUser = &H80000001
        LocalMachine = &H80000002
        Users = &H80000003
    End Enum

    Public Class WinApi
        ' Declare the API functions. Please note that there are two different function
        ' names depending on whether the Unicode version is used.
        ' MSDN has documentation for RegQueryValueExA, not just RegQueryValueEx.
        ' The following declaration is for the Unicode version called with partial
        ' parameters, so the return Byte() has to be converted to a String:
        <DllImport("coredll.dll", EntryPoint:="RegOpenKeyEx")> _
        Public Shared Function RegOpenKeyEx(ByVal hKey As Integer, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
        End Function

        <DllImport("coredll.dll", EntryPoint:="RegCloseKey")> _
        Public Shared Function RegCloseKey(ByVal hKey As Integer) As Integer
        End Function

        <DllImport("coredll.dll", EntryPoint:="RegQueryValueEx")> _
        Public Shared Function RegQueryValueEx(ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal lpData As Byte(), ByRef lpcbData As Integer) As Integer
        End Function

    End Class

End Class
