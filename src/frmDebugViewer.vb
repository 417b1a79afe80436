' Main window of a SQLite viewer that runs a stored SQL query against a chosen database file and
' shows the result in a grid. The database path is kept in the registry under the program ID, so
' the load handler restores what the file-selection menu last saved. Refresh and the SQL editor
' menu both end in msub_getData, which reads the shared fields f_strDataBaseFile and f_strSQL.
' Loading also runs a modal version check before the window is used, and the remaining menus
' change the icon or title or open help pages and an about box.
Imports System.Reflection
Public Class frmDebugViewer
    '===============================================================================
    '   クラス名    ：frmDebugViewer
    '   説明        ：データベース内容を一覧で見るビューワー
    '===============================================================================
    ' レジストリキー
    Private Const mcst_strProgramName As String = "デバッグビューワ for SQLite"
    Private Const mcst_strProgramID As String = "dbgViewer_SQLite"

    ' ホームページ
    Private Const mcst_strHelp As String = "http://www.example/help/dbgViewer_SQLite_1_0/dbgViewer_SQLite_1_0.pdf"
    Private Const mcst_strDemand As String = "http://blog.example/blog-entry-94.html"
    Private Const mcst_strHomePage As String = "http://www.example/"

    ''' <summary>
    ''' Path of the selected database; it is filled from the registry on load and replaced when a
    ''' file is picked.
    ''' </summary>
    Friend f_strDataBaseFile As String
    ''' <summary>
    ''' SQL text run by msub_getData; nothing in this class assigns it, so it stays Nothing until
    ''' set from outside.
    ''' </summary>
    Friend f_strSQL As String

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' データ取得
        msub_getData()
    End Sub
    Private Sub mnuSelectDataBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectDataBase.Click
        ' データベースファイル名設定
        With OpenFileDialog1
            .FileName = "*.db"
            .Filter = "SQLite データファイル (*.db)|*.db"
            .Multiselect = False
        End With
        ' Pre-selects the previously chosen file instead of the "*.db" pattern when a path is
        ' already known.
        If f_strDataBaseFile.Trim.Length > 0 Then OpenFileDialog1.FileName = f_strDataBaseFile
        Select Case OpenFileDialog1.ShowDialog()
            Case Windows.Forms.DialogResult.OK
                ' 選択されたデータベースファイルを再設定
                Dim c_objEDTRegistry As ZenvaVex.edtRegistryD
                c_objEDTRegistry = New ZenvaVex.edtRegistryD
                f_strDataBaseFile = OpenFileDialog1.FileName
                ' Saves under the same program ID and "DataBaseFile" value name that the load
                ' handler reads, so the choice survives a restart.
                c_objEDTRegistry.gfnc_blnSetRegistry(mcst_strProgramID, "DataBaseFile", f_strDataBaseFile, False)
                lblDataBaseFileName.Text = f_strDataBaseFile
        End Select
    End Sub
    Private Sub mnuSqlEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSqlEditor.Click
        ' SQL ステートメント設定
        If f_strDataBaseFile.Trim.Length > 0 Then
            ' Shown modally on the default form instance; disposing it afterwards means the next
            ' menu click gets a fresh editor.
            frmSQLEditor.ShowDialog()
            frmSQLEditor.Dispose()
            ' 再取得
            msub_getData()
        Else
            MsgBox("データベースファイルが選択されていません", MsgBoxStyle.Exclamation, mcst_strProgramName)
        End If
    End Sub
    Private Sub msub_getData()
        ' A query runs only when the SQL is not Nothing and both the path and the SQL are
        ' non-blank; otherwise the grid keeps its previous contents.
        If (f_strSQL Is Nothing = False) AndAlso (f_strDataBaseFile.Length > 0 And f_strSQL.Trim.Length > 0) Then
            Dim c_objconSqLite As ZenvaVex.Database.conSQLite
            c_objconSqLite = New ZenvaVex.Database.conSQLite(f_strDataBaseFile, True)
            ' Binding a new table replaces the grid's columns and rows entirely, so a query with
            ' different columns also redraws correctly.
            DataGridView1.DataSource = c_objconSqLite.gfnc_getDataTable(f_strSQL)
        End If
    End Sub
    Private Sub frmDebugViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c_objEDTRegistry As ZenvaVex.edtRegistryD

        c_objEDTRegistry = New ZenvaVex.edtRegistryD
        Me.Text = mcst_strProgramName

        ' Restores the path stored by the file-selection menu and shows it in the label.
        f_strDataBaseFile = c_objEDTRegistry.gfnc_strRegistry(mcst_strProgramID, "DataBaseFile", False)
        lblDataBaseFileName.Text = f_strDataBaseFile
        ' The version-check dialog is modal, so it must close before loading finishes.
        msub_CheckVersion()
    End Sub

    Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
        ' 終了
        Me.Close()
    End Sub

    Private Sub mnuIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIconBlue.Click, _
            mnuIconGreen.Click, mnuIconBlack.Click, mnuIconRed.Click, mnuIconWhite.Click, _
            mnuIconYellow.Click
        ' アイコン変更
        Dim c_objAsmExe As System.Reflection.Assembly
        Dim c_objIcon As System.Drawing.Icon = Nothing

        c_objAsmExe = System.Reflection.Assembly.GetExecutingAssembly()

        ' Chooses by the clicked item's control name through late binding; with no Case Else, an
        ' unmatched name would leave the icon set to Nothing.
        Select Case sender.name
            Case "mnuIconBlue"
                ' Manifest resource names are the assembly's root namespace plus the file name, so
                ' a renamed icon file must also change here.
                c_objIcon = New System.Drawing.Icon(c_objAsmExe.GetManifestResourceStream("dbgViewer_SQLite.DARUMA_B.ico"))
            Case "mnuIconBlack"
                c_objIcon = New System.Drawing.Icon(c_objAsmExe.GetManifestResourceStream("dbgViewer_SQLite.DARUMA_BK.ico"))
            Case "mnuIconGreen"
                c_objIcon = New System.Drawing.Icon(c_objAsmExe.GetManifestResourceStream("dbgViewer_SQLite.DARUMA_G.ico"))
            Case "mnuIconRed"
                c_objIcon = New System.Drawing.Icon(c_objAsmExe.GetManifestResourceStream("dbgViewer_SQLite.DARUMA_R.ico"))
            Case "mnuIconWhite"
                c_objIcon = New System.Drawing.Icon(c_objAsmExe.GetManifestResourceStream("dbgViewer_SQLite.DARUMA_W.ico"))
            Case "mnuIconYellow"
                c_objIcon = New System.Drawing.Icon(c_objAsmExe.GetManifestResourceStream("dbgViewer_SQLite.DARUMA_Y.ico"))
        End Select
        ' アイコン設定処理
        Me.Icon = c_objIcon
    End Sub

    Private Sub mnuChangeTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeTitle.Click
        ' タイトル再設定メニュー
        Dim c_strNewTitle As String
        c_strNewTitle = InputBox("任意のタイトルを指定してください", mcst_strProgramName)
        ' InputBox gives an empty string on Cancel, so Cancel and blank or whitespace-only input
        ' all keep the current title.
        If c_strNewTitle.Trim.Length > 0 Then
            Me.Text = c_strNewTitle
        End If

    End Sub

    Private Sub msub_CheckVersion()
        ' バージョンチェック処理
        Dim c_objfrmNewVersion As ZenvaVex.frmNewVersionInfo
        Dim c_objAsmExe As System.Reflection.Assembly

        c_objAsmExe = System.Reflection.Assembly.GetExecutingAssembly()
        ' フォーム呼び出し処理
        c_objfrmNewVersion = New ZenvaVex.frmNewVersionInfo
        With c_objfrmNewVersion
            .PNM = mcst_strProgramName
            .URI = "ftp://www.example/Version"
            ' The login and password come from the application configuration keys "FtpUser" and
            ' "FtpPassword", not from code.
            .UID = System.Configuration.ConfigurationManager.AppSettings("FtpUser")
            .PWD = System.Configuration.ConfigurationManager.AppSettings("FtpPassword")
            ' The remote file name comes from the assembly name, and the comparison uses the
            ' assembly version rather than the fixed string in msub_setAbout.
            .FNM = My.Application.Info.AssemblyName + ".txt"
            .VER = My.Application.Info.Version.ToString
            .ICO = New System.Drawing.Icon(c_objAsmExe.GetManifestResourceStream("dbgViewer_SQLite.DARUMA_R.ico"))
        End With
        c_objfrmNewVersion.ShowDialog()

    End Sub

    Private Sub mnuContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContents.Click
        ' 目次
        Process.Start(mcst_strHelp)
    End Sub

    Private Sub mnuDemand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDemand.Click
        ' ご意見ご要望
        Process.Start(mcst_strDemand)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' バージョン情報ダイアログ表示
        msub_setAbout()
    End Sub
    Private Sub msub_setAbout()
        Dim c_objAsmExe As System.Reflection.Assembly
        Dim c_objAbout As ZenvaVex.frmAbout
        c_objAsmExe = System.Reflection.Assembly.GetExecutingAssembly()
        c_objAbout = New ZenvaVex.frmAbout
        With c_objAbout
            .Icon = New System.Drawing.Icon(c_objAsmExe.GetManifestResourceStream("dbgViewer_SQLite.DARUMA_R.ico"))
            .ProgramName = mcst_strProgramName
            ' Hard-coded text that does not follow the assembly version, so it must be updated by
            ' hand on a release.
            .Version = "1.0.0"
            .Copyright = "ZENVAVEX 2009-2011"
            .VersionLink = mcst_strDemand
            .StartPosition = FormStartPosition.CenterParent
        End With
        c_objAbout.ShowDialog()
    End Sub

End Class
