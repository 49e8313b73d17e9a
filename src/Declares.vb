''' <summary>
''' Holds the program's fixed names and builds full paths to its data files from the folder the
''' running assembly sits in. Master data lives in a dat subfolder and user data in a user
''' subfolder. Each file path combines its folder path with the file name, and each folder path
''' combines the executable's folder with the folder name. The base folder is found once, while the
''' other paths are rebuilt on each read.
''' </summary>
Class Declares
    Friend Const ProductName As String = "論戦デッキ構築ヘルパー"
    Friend Const ProductVersion As String = "1.0.0.0-β"
    Friend Const ProductUseLimite As String = "20111130"

    Friend Const DirName_MasterData As String = "dat"
    Friend Const DirName_UserData As String = "user"
    Friend Const FileName_ComboData As String = "Combo.txt"
    Friend Const FileName_UserCardData As String = "Card.txt"
    Friend Const FileName_UserComboData As String = "Combo.txt"

    ''' <summary>
    ''' Calls GetEncoding by name on every access instead of storing the result.
    ''' </summary>
    Friend Shared ReadOnly Property Encoding_SJIS As System.Text.Encoding
        Get
            ' Data files are read and written as Shift_JIS text.
            Return System.Text.Encoding.GetEncoding("Shift_JIS")
        End Get
    End Property

    Private Shared ReadOnly Property Path_ExecuteDir As String
        Get
            ' Static keeps the first lookup for the life of the process.
            Static path As String = ""
            ' An empty path means not yet looked up; for an assembly at C:\app\tool.exe this
            ' yields C:\app.
            If path = "" Then path = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            Return path
        End Get
    End Property

    Friend Shared ReadOnly Property Path_MasterDataDir As String
        Get
            ' Continuing that example, this gives C:\app\dat, so Path_ComboDataFile becomes
            ' C:\app\dat\Combo.txt.
            Return System.IO.Path.Combine(Path_ExecuteDir, DirName_MasterData)
        End Get
    End Property

    Friend Shared ReadOnly Property Path_UserDataDir As String
        Get
            Return System.IO.Path.Combine(Path_ExecuteDir, DirName_UserData)
        End Get
    End Property

    Friend Shared ReadOnly Property Path_ComboDataFile As String
        Get
            Return System.IO.Path.Combine(Path_MasterDataDir, FileName_ComboData)
        End Get
    End Property

    Friend Shared ReadOnly Property Path_UserCardFile As String
        Get
            Return System.IO.Path.Combine(Path_UserDataDir, FileName_UserCardData)
        End Get
    End Property

    Friend Shared ReadOnly Property Path_UserComboFile As String
        Get
            ' Same file name as the master combo file; only the folder tells the two apart.
            Return System.IO.Path.Combine(Path_UserDataDir, FileName_UserComboData)
        End Get
    End Property

End Class
