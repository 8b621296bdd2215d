Namespace Ini
    Public Class IniFile
        ' Class to read and write from a specified INI file
        Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal section As String, ByVal key As String, ByVal defaultValue As String, ByVal returnedString As System.Text.StringBuilder, ByVal size As Integer, ByVal fileName As String) As Integer
        Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal section As String, ByVal key As String, ByVal value As String, ByVal fileName As String) As Integer
        Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal section As String, ByVal key As String, ByVal defaultValue As Integer, ByVal fileName As String) As Integer
        Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal section As Integer, ByVal key As Integer, ByVal value As Integer, ByVal fileName As String) As Integer
        Private m_FileName As String  ' Name of the INI file to work with
        Public Sub New(ByVal fileName As String)
            MyBase.New

            m_FileName = fileName
        End Sub
        Public ReadOnly Property GetFileName() As String
            Get
                Return m_FileName
            End Get
        End Property
        ' Reads a string value from the regkey/item 
        Public Function ReadString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String

            Dim lRetVal As Int32, sDefault As String, sBuffer As System.Text.StringBuilder

            sDefault = ""
            sBuffer = New System.Text.StringBuilder(256)

            lRetVal = GetPrivateProfileString(section, key, defaultValue, sBuffer, sBuffer.Capacity, m_FileName)

            If lRetVal > 0 Then ReadString = Left$(sBuffer.ToString, lRetVal) Else ReadString = sDefault

        End Function

        ' Reads a numeric value from the regkey/item 
        Public Function ReadInt(ByVal section As String, ByVal key As String, ByVal defaultValue As Integer) As Integer

            Return GetPrivateProfileInt(section, key, defaultValue, m_FileName)

        End Function

        ' Reads a boolean value from the regkey/item 
        Public Function ReadBool(ByVal section As String, ByVal key As String, ByVal defaultValue As Boolean) As Boolean
            Return 1 = GetPrivateProfileInt(section, key, Math.Abs(CInt(defaultValue)), m_FileName)
        End Function

        ' Writes some new value to the regkey/item
        Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)

            WritePrivateProfileString(section, key, value, m_FileName)
            Flush()

        End Sub

        ' Writes some new value to the regkey/item 
        Public Sub WriteInt(ByVal section As String, ByVal key As String, ByVal value As Integer)

            WriteString(section, key, CStr(value))
            Flush()

        End Sub

        ' Writes some new value to the regkey/item 
        Public Sub WriteBool(ByVal section As String, ByVal key As String, ByVal value As Boolean)

            WriteString(section, key, CStr(Math.Abs(CInt(value))))
            Flush()

        End Sub

        ' Flush the cached INI data to disk
        Private Sub Flush()

            FlushPrivateProfileString(0, 0, 0, m_FileName)

        End Sub
    End Class
End Namespace
