' Saves a form's position, size and window state, plus any extra string settings, in an INI
' section through the Win32 profile-string functions. The constructor applies saved values to the
' form, copies the result into the private fields, and then hooks Resize, Move and FormClosing.
' Those handlers keep the fields current, but bounds are only captured while the form is in the
' Normal state. On closing, the fields and the queued PutSetting values are written to the file.
' GetSetting reads straight from the file, while PutSetting only queues a value until WriteSetting
' runs.
Option Explicit On

Imports System.IO
Imports System.Text

''' <summary>
''' Form情報Keeperクラス
''' </summary>
Public Class FormInfoKeeper

#Region "メンバー変数"
    ''' <summary>
    ''' Buffer capacity for reads; a stored value longer than about 255 characters comes back
    ''' truncated.
    ''' </summary>
    Private Const BUFF_LEN As Integer = 256

    'ウィンドウステートが変わるときの情報がおかしくなるので用意
    Private _form As Form = Nothing
    Private _filePath As String = String.Empty
    Private _section As String = String.Empty
    ''' <summary>
    ''' Integer.MinValue is only a placeholder; the constructor overwrites all five fields before
    ''' any handler can run.
    ''' </summary>
    Private _top As Integer = Integer.MinValue
    Private _left As Integer = Integer.MinValue
    Private _height As Integer = Integer.MinValue
    Private _width As Integer = Integer.MinValue
    Private _windowState As Integer = Integer.MinValue
    ''' <summary>
    ''' Keys and values queued by PutSetting, waiting to be written by WriteSetting.
    ''' </summary>
    Private _values As New Hashtable

#End Region

#Region "Win32API"

    Private Declare Ansi Function _WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" ( _
        ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String _
    ) As Integer

    Private Shared Function WritePrivateProfileString( _
        ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String _
    ) As Integer
        Return FormInfoKeeper._WritePrivateProfileString( _
                lpAppName, lpKeyName, lpString, CType(lpFileName.Clone(), String))
    End Function

    Private Declare Ansi Function _GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileStringA" ( _
        ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByVal lpReturnedString As StringBuilder, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String _
    ) As Integer

    ''' <summary>
    ''' The native call fills the StringBuilder in place, replacing its earlier contents, so callers
    ''' can reuse one buffer.
    ''' </summary>
    Private Shared Function GetPrivateProfileString( _
        ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByRef lpReturnedString As System.Text.StringBuilder, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String _
    ) As Integer
        Return FormInfoKeeper._GetPrivateProfileString( _
                lpAppName, lpKeyName, lpDefault, lpReturnedString, nSize, CType(lpFileName.Clone(), String))

    End Function


#End Region
#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal form As Form)

        ' Uses the executable's directory and file name with ".ini" in place of its extension, and
        ' the form's Name as the section; for example, Tool.exe gives Tool.ini beside it.
        Me.New(form, Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), Path.GetFileNameWithoutExtension(Application.ExecutablePath)) & ".ini", form.Name)

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal form As Form, ByVal filePath As String, ByVal section As String)
        Me._form = form
        Me._filePath = filePath
        Me._section = section

        'Formのサイズ制御
        Me._form.StartPosition = FormStartPosition.Manual

        'Formの情報を読み込む
        Dim buf As New System.Text.StringBuilder(BUFF_LEN)

        ' A missing Top or Left key yields "0" and moves the form to the origin. Missing size keys
        ' default to the current values, leaving them unchanged; IsNumeric skips non-numeric text.
        GetPrivateProfileString(Me._section, "Top", "0", buf, BUFF_LEN, Me._filePath)
        If IsNumeric(buf.ToString()) Then Me._form.Top = Integer.Parse(buf.ToString())

        GetPrivateProfileString(Me._section, "Left", "0", buf, BUFF_LEN, Me._filePath)
        If IsNumeric(buf.ToString) Then Me._form.Left = Integer.Parse(buf.ToString())

        GetPrivateProfileString(Me._section, "Height", Me._form.Height.ToString(), buf, BUFF_LEN, Me._filePath)
        If IsNumeric(buf.ToString()) Then Me._form.Height = Integer.Parse(buf.ToString())

        GetPrivateProfileString(Me._section, "Width", Me._form.Width.ToString(), buf, BUFF_LEN, Me._filePath)
        If IsNumeric(buf.ToString()) Then Me._form.Width = Integer.Parse(buf.ToString())

        GetPrivateProfileString(Me._section, "WindowState", Me._form.WindowState.ToString(), buf, BUFF_LEN, Me._filePath)
        ' The default here is the enum name, such as "Normal", which fails IsNumeric. Only a
        ' numeric value saved by Form_Closing, such as 2 for Maximized, changes the state.
        If IsNumeric(buf.ToString()) Then Me._form.WindowState = Integer.Parse(buf.ToString())

        ' The fields are copied after loading, so closing without moving or resizing writes the
        ' loaded values back.
        Me._top = Me._form.Top
        Me._left = Me._form.Left
        Me._height = Me._form.Height
        Me._width = Me._form.Width
        Me._windowState = Me._form.WindowState

        'EventHandlerを追加する
        AddHandler Me._form.Resize, AddressOf Form_Resize
        AddHandler Me._form.Move, AddressOf Form_Move
        AddHandler Me._form.FormClosing, AddressOf Form_Closing

    End Sub

#End Region

#Region "イベント"

    ''' <summary>
    ''' リサイズイベントEventHandler
    ''' </summary>
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The state is always recorded, but size only in Normal, so a maximized form reopens with
        ' its last normal bounds.
        Me._windowState = Me._form.WindowState

        'ノーマルの場合
        If Not (Me._form.WindowState = FormWindowState.Normal) Then Exit Sub

        Me._height = Me._form.Height
        Me._width = Me._form.Width

    End Sub

    ''' <summary>
    ''' 移動イベントEventHandler
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs)

        'ノーマルの場合
        If Not (Me._form.WindowState = FormWindowState.Normal) Then Exit Sub

        ' The edge is kept only if the form fits inside the primary screen. With a screen height
        ' of 1080, Top 900 and Height 300, the sum 1200 exceeds 1080, so _top keeps its old value.
        If (0 <= Me._form.Top And Me._form.Top + Me._form.Height <= Screen.PrimaryScreen.Bounds.Height) Then
            Me._top = Me._form.Top
        End If
        If (0 <= Me._form.Left And Me._form.Left + Me._form.Width <= Screen.PrimaryScreen.Bounds.Width) Then
            Me._left = Me._form.Left
        End If

    End Sub

    ''' <summary>
    ''' 閉じるイベントEventHandler
    ''' </summary>
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The Integer fields are converted implicitly to decimal strings for the file.
        WritePrivateProfileString(Me._section, "Top", Me._top, Me._filePath)
        WritePrivateProfileString(Me._section, "Left", Me._left, Me._filePath)
        WritePrivateProfileString(Me._section, "Height", Me._height, Me._filePath)
        WritePrivateProfileString(Me._section, "Width", Me._width, Me._filePath)
        WritePrivateProfileString(Me._section, "WindowState", Me._windowState, Me._filePath)
        WriteSetting()

    End Sub


#End Region
#Region "メソッド"

    ''' <summary>
    ''' 位置情報をセット
    ''' </summary>
    Public Sub SetPosition()
        ' The last normal bounds are reapplied, but not the window state.
        Me._form.Top = Me._top
        Me._form.Left = Me._left
        Me._form.Height = Me._height
        Me._form.Width = Me._width
    End Sub

    ''' <summary>
    ''' 設定の読み込み
    ''' </summary>
    Function GetSetting(ByVal key As String, Optional ByVal defaultValue As String = "") As String

        Dim value As String = String.Empty

        Dim buf As New System.Text.StringBuilder(BUFF_LEN)
        ' Returns defaultValue when the key is absent; values queued by PutSetting are not seen
        ' until WriteSetting writes them.
        GetPrivateProfileString(Me._section, key, defaultValue, buf, BUFF_LEN, Me._filePath)
        value = buf.ToString()

        Return value

    End Function

    ''' <summary>
    ''' 設定の保存
    ''' </summary>
    Function PutSetting(ByVal key As String, ByVal value As String) As Boolean

        If Me._values(key) Is Nothing Then

            ' The indexer returns Nothing for an absent key, so new keys take this branch.
            Me._values.Add(key, value)

        Else

            Me._values(key) = value

        End If

        Return True

    End Function

    ''' <summary>
    ''' 設定の書き込み
    ''' </summary>
    Function WriteSetting() As Boolean
        Dim _key As String
        Dim _value As String

        ' Entries stay in the table after writing, so every later call, including the one on
        ' closing, writes them again.
        For Each _key In Me._values.Keys

            _value = CStr(Me._values(_key))
            WritePrivateProfileString(Me._section, _key, _value, Me._filePath)

        Next

        Return True

    End Function

#End Region

End Class
