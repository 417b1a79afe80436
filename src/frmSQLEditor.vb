''' <summary>
''' Lets the user view and replace the SQL statement held in the default frmDebugViewer instance's
''' f_strSQL. Load copies that field into txtSQL, OK writes the box back and closes, and Cancel
''' closes without writing, so the field keeps its earlier value.
''' </summary>
Public Class frmSQLEditor
    '===============================================================================
    '   クラス名    ：frmSQLEditor
    '   説明        ：frmDebugViewer で実行する SQL ステートメントの指定
    '===============================================================================
    Private Sub frmSQLEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 現在の SQL ステートメントを表示
        txtSQL.Text = frmDebugViewer.f_strSQL
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' SQL ステートメントを設定して閉じる
        frmDebugViewer.f_strSQL = txtSQL.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' 変更せずに閉じる
        Me.Close()
    End Sub
End Class
