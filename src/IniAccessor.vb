' Reads four settings from the SETTING section of calori.ini in the application folder once, when
' an instance is built. Each one can be written back one key at a time. Each property's Get
' returns the string read at construction, and its Set passes the new value to the file through
' the ANSI profile API declared here. A missing file or key reads as "".
Imports System.Runtime.InteropServices
Public Class iniAccessor

    ''' <summary>
    ''' Declared without a type, so it is Object; New stores the full ini path here before any read
    ''' or write.
    ''' </summary>
    Private iniFILE
    Private Const PREFERENCE_SECTION As String = "SETTING"
    Private Const key名前 As String = "名前"
    Private Const key身長 As String = "身長"
    Private Const key体重 As String = "体重"
    Private Const key仕事 As String = "仕事"

    Private _名前 As String
    Private _身長 As String
    Private _体重 As String
    Private _仕事 As String

    ''' <summary> INIファイルのセクション内へ書き込みを行う </summary>
    ''' <param name="lpAppName">セクション名</param>
    ''' <param name="lpKeyName">キー名</param>
    ''' <param name="lpString">書き込む値</param>
    ''' <param name="lpFileName">iniファイル名</param>
    ''' <returns>書き込みの成否</returns>
    Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" ( _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpAppName As String, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer

    ''' <summary> INIファイルのセクション内キーを取得する </summary>
    ''' <param name="lpAppName">セクション名</param>
    ''' <param name="lpKeyName">キー名</param>
    ''' <param name="lpDefValue">デフォルト値</param>
    ''' <param name="lpReturnedString">読み込まれた値</param>
    ''' <param name="nSize">読み込む長さ</param>
    ''' <param name="lpFileName">iniファイル名</param>
    ''' <returns>読み込んだ文字列の長さ</returns>
    Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileStringA" ( _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpAppName As String, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefValue As String, _
        ByVal lpReturnedString As String, _
        ByVal nSize As Integer, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer


    ''' <summary>
    ''' Each key is read with "" as the default, so an absent key or file leaves its field empty
    ''' rather than Nothing.
    ''' </summary>
    Public Sub New()
        iniFILE = GetAppPath() + "\calori.ini"
        _名前 = IniFileRead(PREFERENCE_SECTION, key名前, "", iniFILE)
        _身長 = IniFileRead(PREFERENCE_SECTION, key身長, "", iniFILE)
        _体重 = IniFileRead(PREFERENCE_SECTION, key体重, "", iniFILE)
        _仕事 = IniFileRead(PREFERENCE_SECTION, key仕事, "", iniFILE)

    End Sub

    Private Function IniFileRead( _
        ByVal SecName As String, _
        ByVal KeyName As String, _
        ByVal DefValue As String, _
        ByVal Filename As String) As String

        Dim s As String

        ' The 255-character buffer caps how much of a stored value can be read back.
        s = Microsoft.VisualBasic.Space(255)
        GetPrivateProfileString(SecName, KeyName, DefValue, s, Len(s), Filename)
        ' The API ends the value with a null character, and keeping only the text before it trims
        ' the unused buffer. Example: a stored value of 170 gives "170" followed by a null, InStr
        ' returns 4, and Left keeps 3 characters.
        Return Microsoft.VisualBasic.Left(s, InStr(s, vbNullChar) - 1)
    End Function

    ''' <summary> INIファイルへ書き込む </summary>
    ''' <param name="SecName">セクション名</param>
    ''' <param name="KeyName">キー名</param>
    ''' <param name="Param">キーの値</param>
    ''' <param name="Filename">iniファイル名</param>
    Private Sub IniFileWrite( _
        ByVal SecName As String, _
        ByVal KeyName As String, _
        ByVal Param As String, _
        ByVal Filename As String)

        ' The value is passed as ANSI text; the key is created in the named section if absent, or
        ' replaced if present.
        WritePrivateProfileString(SecName, KeyName, Param, Filename)
    End Sub

    ''' <summary>
    ''' All four properties follow one pattern: Get returns the field filled in New, and Set stores
    ''' the value under the matching key of the SETTING section.
    ''' </summary>
    Public Property 名前 As String
        Get
            Return _名前
        End Get
        Set(value As String)
            IniFileWrite(PREFERENCE_SECTION, key名前, value, iniFILE)
        End Set
    End Property
    Public Property 身長 As String
        Get
            Return _身長
        End Get
        Set(value As String)
            IniFileWrite(PREFERENCE_SECTION, key身長, value, iniFILE)
        End Set
    End Property
    Public Property 体重 As String
        Get
            Return _体重
        End Get
        Set(value As String)
            IniFileWrite(PREFERENCE_SECTION, key体重, value, iniFILE)
        End Set
    End Property
    Public Property 仕事 As String
        Get
            Return _仕事
        End Get
        Set(value As String)
            IniFileWrite(PREFERENCE_SECTION, key仕事, value, iniFILE)
        End Set
    End Property
End Class
