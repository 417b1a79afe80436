'===============================================================================
'   Replacement for the maker's ZenvaVex library (frmNewVersionInfo), which can't be had.
'   バージョンチェック：サーバーのバージョンファイルが新しいときだけ表示する
'===============================================================================
Imports System.IO
Imports System.Net

Public Class frmNewVersionInfo
    Public PNM As String     ' プログラム名
    Public URI As String     ' バージョンファイルのあるフォルダ
    Public UID As String     ' ユーザー ID
    Public PWD As String     ' パスワード
    Public FNM As String     ' バージョンファイル名
    Public VER As String     ' 現在のバージョン
    Public ICO As System.Drawing.Icon

    Private Sub frmNewVersionInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c_strServerVersion As String
        Try
            Dim c_objRequest As WebRequest = WebRequest.Create(URI & "/" & FNM)
            c_objRequest.Credentials = New NetworkCredential(UID, PWD)
            Using c_objReader As New StreamReader(c_objRequest.GetResponse().GetResponseStream())
                c_strServerVersion = c_objReader.ReadToEnd().Trim()
            End Using
            If New Version(c_strServerVersion) > New Version(VER) Then
                Me.Icon = ICO
                lblProgramName.Text = PNM
                lblVersion.Text = "現在のバージョン：" & VER & "　最新のバージョン：" & c_strServerVersion
                Return
            End If
        Catch ex As Exception
            ' サーバーに接続できないときは何も表示しない
        End Try
        Me.Close()
    End Sub
End Class
