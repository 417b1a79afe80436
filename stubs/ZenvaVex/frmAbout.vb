'===============================================================================
'   Replacement for the maker's ZenvaVex library (frmAbout), which can't be had.
'   バージョン情報ダイアログ
'===============================================================================
Public Class frmAbout
    Public Property ProgramName As String
    Public Property Version As String
    Public Property Copyright As String
    Public Property VersionLink As String

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picIcon.Image = Me.Icon.ToBitmap
        lblProgramName.Text = ProgramName
        lblVersion.Text = "バージョン " & Version
        lblCopyright.Text = "Copyright (C) " & Copyright
        lnkVersionLink.Text = VersionLink
    End Sub

    Private Sub lnkVersionLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVersionLink.LinkClicked
        Process.Start(VersionLink)
    End Sub
End Class
