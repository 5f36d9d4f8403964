' Installs language files, backing up whatever they replace and recording each step in savedState
' so later phases can finish or undo the work. Install reads Init.txt in the target directory for
' the language count and file names. It moves existing copies and VM3000.sum to a temp folder,
' copies the new files from the source directory and writes a fresh VM3000.sum listing each file's
' size and write time. Commit deletes the backups, Rollback deletes installed files and restores
' backups, and Uninstall deletes installed files whose size and time still match. Every phase
' reads the 1-based numbered state keys that Install writes.
Option Explicit On
Option Strict Off

Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.IO

<RunInstaller(True)> Public Class ClassInstaller
    Inherits Installer

    Private Components As System.ComponentModel.IContainer ''未使用

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed inside Try so that MyBase.Dispose in Finally still runs if
            ' this throws.
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Components = New System.ComponentModel.Container
    End Sub

    ''' <summary>
    ''' This folder name is appended to the user's temp path, and backups wait there between Install
    ''' and Commit or Rollback.
    ''' </summary>
    Private Const TempDirName As String = "VM3000_Language" '一時ファイルを保存するディレクトリ
    Private Const InitTxt As String = "Init.txt" '言語情報ファイル
    ''' <summary>
    ''' These are keys into Context.Parameters; their values are joined straight to file names, so
    ''' the directories passed must end with a separator.
    ''' </summary>
    Private Const TargetDirPropertyName As String = "VM3000TargetDir"
    Private Const SourceDirPropertyName As String = "VM3000SourceDir"
    Private Const KeyLength As String = "Length"                    'ファイルサイズ
    Private Const KeyLastModification As String = "LastModification"         '最終更新日時
    ''' <summary>
    ''' Used both when recording write times and when checking them in Uninstall, so both values
    ''' drop sub-second precision and compare equal for an unchanged file.
    ''' </summary>
    Private Const DateTimeFormat As String = "yyyy/MM/dd HH:mm:ss"
    '=== 言語情報ファイル情報キー ===
    Private Const KeyNumberOfLanguages As String = "NumberOfLanguages"
    ''' <summary>
    ''' Numbered from 1, giving LanguageFile_1, LanguageFile_2 and so on, in both Init.txt and
    ''' VM3000.sum.
    ''' </summary>
    Private Const KeyLanguageFile As String = "LanguageFile_"
    '===============================

    Private Const VM3000SUM As String = "VM3000.sum"

    '=== 状態キー ===
    Private Const KeyBackupDir As String = "BackupDir"
    ''' <summary>
    ''' The _ prefixes get a 1-based number, and the matching Num key holds how many were written;
    ''' the later phases loop up to that count.
    ''' </summary>
    Private Const KeyBackupFile As String = "BackupFile_"
    Private Const KeyBackupNum As String = "BackupFileNum"
    Private Const KeyInstallDir As String = "InstallDir"
    Private Const KeyInstallNum As String = "InstallFileNum"
    Private Const KeyInstallFile As String = "InstallFile_"
    Private Const KeyInstallFileInfo As String = "InstallFileInfo_"
    '===============================

    Public Sub New()
        MyBase.New()

        'この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' ディレクトリ削除
    ''' </summary>
    ''' <param name="TempDir">一時ディレクトリPath</param>
    ''' <remarks></remarks>
    Private Sub DeleteDir(ByVal TempDir As String)
        '一時ディレクトリ削除
        TempDir = System.IO.Path.GetTempPath() + TempDirName
        ' The argument was just replaced by the fixed temp path. Only top-level files are deleted
        ' before the folder, because a non-recursive Directory.Delete needs the folder empty.
        If Directory.Exists(TempDir) = True Then
            Dim fname As String() = Directory.GetFiles(TempDir)
            For i As Integer = 0 To fname.Length - 1
                File.Delete(fname(i))
            Next
            Directory.Delete(TempDir)
        End If
    End Sub

    Private Function GetInitTxt(ByVal TargetDir As String) As Hashtable
        Dim HT As New Hashtable()
        ' TargetDir must end with a separator, since the file name is appended directly.
        Using sr As New System.IO.StreamReader(TargetDir + InitTxt)
            While sr.EndOfStream = False
                ' Each line is split on '='. A line without '=' gives one part and is skipped, and
                ' any text after a second '=' is dropped; "NumberOfLanguages = 3" becomes key
                ' NumberOfLanguages with value 3.
                Dim fileList As String() = sr.ReadLine().Split(New Char() {"="c})

                If 2 <= fileList.Length Then
                    ' Hashtable.Add throws on a repeated key, so a duplicated key line aborts the
                    ' install.
                    HT.Add(fileList(0).Trim(), fileList(1).Trim())
                End If
            End While
        End Using
        Return HT
    End Function

    Public Overloads Overrides Sub Install(ByVal savedState As System.Collections.IDictionary)
        MyBase.Install(savedState)

        ''言語情報ファイル
        Dim languageFile As String
        ''インストールファイル情報
        Dim installFileInfo As String
        Dim NumberOfLanguages As Integer '言語数
        Dim InstallFile As FileInfo
        Dim HT As New Hashtable()
        ''バックアップファイル数
        Dim BackupFileNum As Integer = 0
        ''インストールファイル数
        Dim InstallFileNum As Integer = 0
        Dim sw As StreamWriter = Nothing
        ' Both directories come from installer parameters.
        Dim TargetDir As String = Context.Parameters(TargetDirPropertyName)
        Dim TempDir As String = System.IO.Path.GetTempPath() + TempDirName
        Dim MyBaseSourceDir As String = Context.Parameters(SourceDirPropertyName)

        '一時ディレクトリ作成
        '既存の一時ディレクトリがある場合削除してから作成
        DeleteDir(TempDir)
        ' The folder is created fresh after DeleteDir so that leftover backups cannot block
        ' File.Move, which throws when the destination exists.
        Directory.CreateDirectory(TempDir)

        '状態にバックアップディレクトリ登録
        savedState.Add(KeyBackupDir, TempDir)
        ' The count is stored as 0 at once so Commit and Rollback find it even when nothing is
        ' backed up; it is overwritten as backups are added.
        savedState.Add(KeyBackupNum, BackupFileNum)
        ''インストール先を状態に登録
        savedState.Add(KeyInstallDir, TargetDir)

        ' The separator is added only after the bare folder path is stored, because from here on
        ' the path is just joined with file names.
        TempDir = TempDir & System.IO.Path.DirectorySeparatorChar

        ''インストール先にVM3000.sumがある場合,一時フォルダにバックアップ
        If File.Exists(TargetDir + VM3000SUM) = True Then
            ' The old sum file is moved out so that Rollback can put it back after deleting the
            ' new one.
            File.Move(TargetDir + VM3000SUM, TempDir + VM3000SUM)
            ' The counter is raised before the key is built, so the first backup is BackupFile_1.
            BackupFileNum += 1
            savedState.Add(KeyBackupFile + BackupFileNum.ToString(), TempDir + VM3000SUM)
            savedState.Item(KeyBackupNum) = BackupFileNum
        End If

        ''インストール先にInit.txtある場合Init.txtから情報を取得
        If File.Exists(TargetDir + InitTxt) = True Then
            InstallFile = New FileInfo(TargetDir + InitTxt)
            ' Without Init.txt, HT stays empty, the lookup below yields Nothing, and Integer.Parse
            ' throws, which aborts the install.
            HT = GetInitTxt(TargetDir)
        End If

        ''言語数を取得
        NumberOfLanguages = Integer.Parse(CType(HT(KeyNumberOfLanguages), String))

        ' This key is added only after the count is parsed; if parsing fails, Rollback converts
        ' the absent key to 0 and deletes nothing.
        savedState.Add(KeyInstallNum, InstallFileNum)

        '' 言語分ループ
        ''インストール先にある言語ファイルを一時フォルダへ移動
        ''インストール対象の言語ファイルをコピー
        Dim sumEntries() As String
        ' VB array bounds are upper indexes, so for 3 languages this holds indexes 0 to 3; index 0
        ' stays unused and entries 1 to 3 match the loop.
        sumEntries = New String(NumberOfLanguages) {}
        '' 言語モジュールファイル処理
        For SaZono As Integer = 1 To NumberOfLanguages
            languageFile = CType(HT(KeyLanguageFile & SaZono.ToString()), String)

            ''インストール先に既に言語ファイルがある場合バックアップ
            If System.IO.File.Exists(TargetDir + languageFile) = True Then
                ' The existing file is moved away first because File.Copy without the overwrite
                ' flag throws when the destination exists.
                File.Move(TargetDir + languageFile, TempDir + languageFile)
                BackupFileNum += 1
                savedState.Add(KeyBackupFile + BackupFileNum.ToString(), TempDir + languageFile)
                savedState.Item(KeyBackupNum) = BackupFileNum
            End If

            ' A missing source file throws InstallException, and the framework's rollback then
            ' removes files copied in earlier iterations and restores the backups.
            If System.IO.File.Exists(MyBaseSourceDir & languageFile) = True Then
                File.Copy(MyBaseSourceDir + languageFile, TargetDir + languageFile)
                '状態にインストール数登録
                InstallFileNum += 1
                ' The count is updated after each copy, so a throw in a later iteration still
                ' leaves Rollback a count covering every file copied so far.
                savedState.Item(KeyInstallNum) = InstallFileNum
                '状態にインストールファイルPath登録
                savedState.Add(KeyInstallFile + InstallFileNum.ToString(), TargetDir + languageFile)
                InstallFile = New FileInfo(TargetDir + languageFile)
                ' The record holds the size and the write time; a 2048-byte file gives "2048, "
                ' followed by its time in DateTimeFormat, which Uninstall checks.
                installFileInfo = String.Format("{0}, {1}", InstallFile.Length.ToString(), InstallFile.LastWriteTime.ToString(DateTimeFormat))
                ''状態にインストールファイル情報登録
                savedState.Add(KeyInstallFileInfo + InstallFileNum.ToString(), installFileInfo)
                ' The sum entry is the file name followed by the same size and time.
                sumEntries(SaZono) = String.Format("{0}, {1}", languageFile, installFileInfo)
            Else
                'インストール中止
                Throw New InstallException()
            End If
        Next SaZono

        '言語情報・インストールファイル情報をサムファイルに書き込み
        sw = New StreamWriter(TargetDir & VM3000SUM)
        ' Lines use the same "key = value" form that GetInitTxt parses, such as "NumberOfLanguages
        ' = 3".
        sw.WriteLine(String.Format("{0} = {1}", KeyNumberOfLanguages, NumberOfLanguages))

        For SaZono As Integer = 1 To NumberOfLanguages
            sw.WriteLine(String.Format("{0} = {1}", KeyLanguageFile & SaZono.ToString(), sumEntries(SaZono)))
        Next SaZono

        sw.Close()
        InstallFileNum += 1
        ' The sum file is registered as one more installed file so that Rollback and Uninstall
        ' delete it. It gets no InstallFileInfo entry, so Uninstall removes it without the size
        ' and time check.
        savedState.Add(KeyInstallFile & InstallFileNum.ToString(), TargetDir + VM3000SUM)
        savedState.Item(KeyInstallNum) = InstallFileNum
    End Sub

    Public Overloads Overrides Sub Commit(ByVal savedState As System.Collections.IDictionary)
        MyBase.Commit(savedState)
        Dim tempFile As String
        Dim FInfo As FileInfo
        ' A missing count converts to 0, which skips the loop.
        Dim BackupFileNum As Integer = CType(savedState.Item(KeyBackupNum), Integer)
        '状態からバックアップ数削除
        savedState.Remove(KeyBackupNum)

        '>>バックアップファイル削除
        '<<状態からバックアップファイル削除
        For SaZono As Integer = 1 To BackupFileNum
            tempFile = CType(savedState.Item(KeyBackupFile & SaZono.ToString()), String)
            If File.Exists(tempFile) = True Then
                FInfo = New FileInfo(tempFile)
                ' Read-only is cleared first because deleting a read-only file throws.
                If (FInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    FInfo.Attributes = FileAttributes.Normal
                End If
                FInfo.Delete()
            End If
            ' Each backup key is removed whether or not its file still existed.
            savedState.Remove(KeyBackupFile & SaZono.ToString())
        Next SaZono
        '<<状態からバックアップディレクトリ削除
        '>>バックアップディレクトリ削除
        tempFile = CType(savedState(KeyBackupDir), String)
        If Directory.Exists(tempFile) = True Then
            ' A non-recursive delete succeeds only once every file in the folder, here the
            ' recorded backups, is gone.
            Directory.Delete(tempFile)
        End If

        savedState.Remove(KeyBackupDir)
    End Sub

    Public Overloads Overrides Sub Rollback(ByVal savedState As System.Collections.IDictionary)
        MyBase.Rollback(savedState)
        Dim tempfile As String
        Dim FInfo As FileInfo
        '状態からインストール数取得
        Dim InstallFileNum As Integer = CType(savedState.Item(KeyInstallNum), Integer)
        '状態からインストール数削除
        savedState.Remove(KeyInstallNum)
        '>>状態からインストールファイル数ループ
        For SaZono As Integer = 1 To InstallFileNum
            '状態からインストールファイルPath取得
            tempfile = CType(savedState.Item(KeyInstallFile & SaZono.ToString()), String)
            '>>存在確認
            '>>いる場合削除
            If File.Exists(tempfile) = True Then
                ' Installed files, including VM3000.sum, are deleted before backups come back,
                ' because File.Move below throws if the destination still exists.
                FInfo = New FileInfo(tempfile)
                If ((FInfo.Attributes And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly) Then
                    FInfo.Attributes = System.IO.FileAttributes.Normal
                End If
                FInfo.Delete()
            End If
            '<<状態削除
            savedState.Remove(KeyInstallFile & SaZono.ToString())
            ' The info key is removed too; the sum file never had one, and removing an absent key
            ' leaves the dictionary unchanged.
            savedState.Remove(KeyInstallFileInfo & SaZono.ToString())
            '<<状態からインストールファイル数ループ
        Next SaZono

        '状態からインストール先取得
        Dim TargetDir As String = CType(savedState.Item(KeyInstallDir), String)
        '状態からインストール先削除
        savedState.Remove(KeyInstallDir)

        '状態からバックアップ数取得
        InstallFileNum = CType(savedState.Item(KeyBackupNum), Integer)
        '状態からバックアップ数削除
        savedState.Remove(KeyBackupNum)

        '>>状態からバックアップ数ループ
        For SaZono As Integer = 1 To InstallFileNum
            '状態からバックアップファイルPath取得
            tempfile = CType(savedState.Item(KeyBackupFile & SaZono.ToString()), String)
            '>>存在確認
            '>>いる場合インストール先に移動
            If File.Exists(tempfile) = True Then
                FInfo = New FileInfo(tempfile)
                If ((FInfo.Attributes And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly) Then
                    FInfo.Attributes = System.IO.FileAttributes.Normal
                End If
                ' Each backup returns to TargetDir under its own file name, so the old language
                ' files and VM3000.sum reappear where Install found them.
                File.Move(tempfile, TargetDir + System.IO.Path.GetFileName(tempfile))
            End If
            '<<状態からバックアップファイル削除
            savedState.Remove(KeyBackupFile & SaZono.ToString())
        Next SaZono
        '状態からバックアップディレクトリPath取得
        tempfile = CType(savedState.Item(KeyBackupDir), String)
        '<<状態からバックアップディレクトリ削除
        If Directory.Exists(tempfile) = True Then
            ' The backup folder is removed only after every backup has moved out, since a
            ' non-recursive delete needs it empty.
            Directory.Delete(tempfile)
        End If
        '状態からバックアップディレクトリ削除
        savedState.Remove(KeyBackupDir)

    End Sub


    ''' <summary>
    ''' インストールされた言語ファイルを削除
    ''' </summary>
    ''' <param name="savedState"></param>
    ''' <remarks></remarks>
    Public Overloads Overrides Sub Uninstall(ByVal savedState As System.Collections.IDictionary)
        MyBase.Uninstall(savedState)
        ''状態言語ファイル
        Dim languageFile As String
        Dim installFileInfo As String
        Dim languageFileInfo() As String
        Dim length As Integer
        Dim lastModification As DateTime
        Dim fileLastModification As DateTime
        Dim FileInfo As FileInfo
        Dim InstallFile As FileInfo
        '状態からインストール数取得
        Dim InstallFileNum As Integer = CType(savedState.Item(KeyInstallNum), Integer)
        '状態からインストール数削除
        savedState.Remove(KeyInstallNum)

        '>>状態からインストールファイル数ループ
        For SaZono As Integer = 1 To InstallFileNum
            '状態からインストールファイルPath、インストールファイル情報取得 
            languageFile = CType(savedState.Item(KeyInstallFile & SaZono.ToString()), String)
            ' Info is Nothing for entries without a record, such as the sum file, and those take
            ' the unconditional delete branch below.
            installFileInfo = CType(savedState.Item(KeyInstallFileInfo & SaZono.ToString()), String)
            '状態からインストールファイルPath削除   
            savedState.Remove(KeyInstallFile & SaZono.ToString())

            '>>インストールファイル情報を取得できた 
            If (installFileInfo Is Nothing = False) Then
                '>>ファイル存在確認
                If File.Exists(languageFile) = True Then
                    ''対象ファイル情報を取得
                    InstallFile = New FileInfo(languageFile)
                    '>>弊社からのインストールファイル？
                    '状態からインストールファイル情報削除 
                    savedState.Remove(KeyInstallFileInfo & SaZono.ToString())
                    ''ファイル情報を解析
                    languageFileInfo = installFileInfo.Split(New Char() {","c})
                    ' A record split on the comma gives size then time; with fewer than two parts,
                    ' the file is kept.
                    If 2 <= languageFileInfo.Length Then
                        '' 情報取得
                        length = Integer.Parse(languageFileInfo(0).Trim())
                        lastModification = DateTime.Parse(languageFileInfo(1).Trim())
                        ' The file's current write time is formatted and re-parsed with the same
                        ' format, so it loses sub-second precision exactly as the stored value
                        ' did.
                        fileLastModification = DateTime.Parse(InstallFile.LastWriteTime.ToString(DateTimeFormat))
                        ''情報比較
                        If (length = InstallFile.Length And DateTime.Compare(lastModification, fileLastModification) = 0) Then
                            ' This runs only when both size and time match the record, so a file
                            ' changed since install stays in place.
                            FileInfo = New FileInfo(languageFile)
                            If ((FileInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly) Then
                                FileInfo.Attributes = FileAttributes.Normal
                            End If
                            FileInfo.Delete()
                        End If
                    End If
                End If
            Else
                '>>存在確認
                '>>いる場合削除
                If File.Exists(languageFile) = True Then
                    ' Entries without a recorded size and time are deleted if present, after
                    ' read-only is cleared.
                    FileInfo = New FileInfo(languageFile)
                    If ((FileInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly) Then
                        FileInfo.Attributes = FileAttributes.Normal
                    End If
                    FileInfo.Delete()
                End If
            End If
            '<<状態からインストールファイル数ループ
        Next SaZono
        '状態からインストール先削除
        savedState.Remove(KeyInstallDir)
    End Sub
End Class
