Imports System.Reflection
Imports System.Text

''' <summary>
''' Builds a MainForm behind the expiry check, on data in the program's folder.
''' </summary>
Friend Module Fixture

    Friend ReadOnly Sjis As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' Four combos: 港町 (two cards, 30pt), 空 (45pt) and 海 (40pt) sharing card 3, 秘宝 (120pt).
    ''' </summary>
    Friend ReadOnly Master As String() = {
        "+4pt" & vbTab & "ボーナス+4" & vbTab & "港町" & vbTab & "自分" & vbTab & "1	15	港	10	2	16	砂漠	20	0	0		0",
        "自分強化" & vbTab & "強化" & vbTab & "空" & vbTab & "自分" & vbTab & "3	10	鷹	5	4	13	象	15	5	1	遺跡	25",
        "相手弱体" & vbTab & "弱体" & vbTab & "海" & vbTab & "相手" & vbTab & "3	10	鷹	5	6	5	絵	30	7	8	木	5",
        "+18pt" & vbTab & "ボーナス+18" & vbTab & "秘宝" & vbTab & "自分" & vbTab & "8	2	寺	50	9	6	金	40	10	14	鯨	30"}

    ''' <summary>
    ''' The program's own folder, where it keeps its data, cleared of that data and made current.
    ''' </summary>
    Friend Function NewWorkDir() As String
        Dim dir As String = Path.GetDirectoryName(GetType(MainForm).Assembly.Location)
        For Each name As String In {"dat", "user"}
            If Directory.Exists(Path.Combine(dir, name)) Then Directory.Delete(Path.Combine(dir, name), True)
        Next
        File.Delete(Path.Combine(dir, "OBNORO.ini"))
        Environment.CurrentDirectory = dir
        Return dir
    End Function

    ''' <summary>
    ''' Writes Shift_JIS lines with CRLF ends, as the program's files are on Windows.
    ''' </summary>
    Friend Sub WriteLines(ByVal file As String, ParamArray lines As String())
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(file)))
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & vbCrLf, Sjis)
    End Sub

    Friend Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, Members).Invoke(target, args)
    End Function

    Friend Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Members).GetValue(target)
    End Function

    ''' <summary>
    ''' The steps MainForm_Load runs before its expiry check, in its order, on the files in the
    ''' program's folder. The window keeper uses an .ini there too.
    ''' </summary>
    Friend Function LoadForm() As MainForm
        Dim f As New MainForm
        For Each name As String In {"_cellStyle_Ibutsu", "_cellStyle_Takara", "_cellStyle_Seibutsu", "_cellStyle_Chiri"}
            GetType(MainForm).GetField(name, Members).SetValue(f, New DataGridViewCellStyle)
        Next
        GetType(MainForm).GetField("_formInfoKeeper", Members).SetValue(f, New FormInfoKeeper(f, Path.GetFullPath("OBNORO.ini"), f.Name))
        Invoke(f, "LoadUserCardData")
        Invoke(f, "LoadUserComboData")
        Invoke(f, "LoadComboMasterData")
        f.MasterDataFolderTextbox.Text = Declares.Path_MasterDataDir
        f.UserDataFolderTextbox.Text = Declares.Path_UserDataDir
        Invoke(f, "DisplayComboMaster")
        f.MainTabControl.TabPages.Remove(f.ManagerTabPage)
        Return f
    End Function

    ''' <summary>
    ''' Raises FormClosing as closing the window does.
    ''' </summary>
    Friend Sub CloseForm(ByVal f As Form)
        GetType(Form).GetMethod("OnFormClosing", Members).Invoke(f, {New FormClosingEventArgs(CloseReason.UserClosing, False)})
    End Sub

    ''' <summary>
    ''' Clicks 検索 and gives the names of the combos the grid then shows.
    ''' </summary>
    Friend Function Search(ByVal f As MainForm) As String()
        Invoke(f, "FilterCheckApply_Click", f.FilterCheckApply, EventArgs.Empty)
        Return Column(f.ComboDataGridView, "Column2")
    End Function

    ''' <summary>
    ''' The values of one column of a grid's rows, as shown.
    ''' </summary>
    Friend Function Column(ByVal grid As DataGridView, ByVal name As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).FormattedValue)).ToArray()
    End Function

End Module
