<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDebugViewer
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDebugViewer))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectDataBase = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuQuit = New System.Windows.Forms.ToolStripMenuItem
        Me.オプションPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSqlEditor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChangeIcon = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIconBlue = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIconRed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIconYellow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIconGreen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIconWhite = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIconBlack = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChangeTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDemand = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblDataBaseFileName = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdRefresh = New System.Windows.Forms.ToolStripButton
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.オプションPToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(540, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectDataBase, Me.ToolStripMenuItem1, Me.mnuQuit})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'mnuSelectDataBase
        '
        Me.mnuSelectDataBase.Name = "mnuSelectDataBase"
        Me.mnuSelectDataBase.Size = New System.Drawing.Size(191, 22)
        Me.mnuSelectDataBase.Text = "データベース選択(&D)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(188, 6)
        '
        'mnuQuit
        '
        Me.mnuQuit.Name = "mnuQuit"
        Me.mnuQuit.Size = New System.Drawing.Size(191, 22)
        Me.mnuQuit.Text = "終了(&Q)"
        '
        'オプションPToolStripMenuItem
        '
        Me.オプションPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSqlEditor, Me.mnuChangeIcon, Me.mnuChangeTitle})
        Me.オプションPToolStripMenuItem.Name = "オプションPToolStripMenuItem"
        Me.オプションPToolStripMenuItem.Size = New System.Drawing.Size(62, 22)
        Me.オプションPToolStripMenuItem.Text = "設定(&S)"
        '
        'mnuSqlEditor
        '
        Me.mnuSqlEditor.Name = "mnuSqlEditor"
        Me.mnuSqlEditor.Size = New System.Drawing.Size(166, 22)
        Me.mnuSqlEditor.Text = "SQL指定(&S)"
        '
        'mnuChangeIcon
        '
        Me.mnuChangeIcon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIconBlue, Me.mnuIconRed, Me.mnuIconYellow, Me.mnuIconGreen, Me.mnuIconWhite, Me.mnuIconBlack})
        Me.mnuChangeIcon.Name = "mnuChangeIcon"
        Me.mnuChangeIcon.Size = New System.Drawing.Size(166, 22)
        Me.mnuChangeIcon.Text = "アイコン変更(&I)"
        '
        'mnuIconBlue
        '
        Me.mnuIconBlue.Name = "mnuIconBlue"
        Me.mnuIconBlue.Size = New System.Drawing.Size(110, 22)
        Me.mnuIconBlue.Text = "青(&B)"
        '
        'mnuIconRed
        '
        Me.mnuIconRed.Name = "mnuIconRed"
        Me.mnuIconRed.Size = New System.Drawing.Size(110, 22)
        Me.mnuIconRed.Text = "赤(&R)"
        '
        'mnuIconYellow
        '
        Me.mnuIconYellow.Name = "mnuIconYellow"
        Me.mnuIconYellow.Size = New System.Drawing.Size(110, 22)
        Me.mnuIconYellow.Text = "黄(&Y)"
        '
        'mnuIconGreen
        '
        Me.mnuIconGreen.Name = "mnuIconGreen"
        Me.mnuIconGreen.Size = New System.Drawing.Size(110, 22)
        Me.mnuIconGreen.Text = "緑(&G)"
        '
        'mnuIconWhite
        '
        Me.mnuIconWhite.Name = "mnuIconWhite"
        Me.mnuIconWhite.Size = New System.Drawing.Size(110, 22)
        Me.mnuIconWhite.Text = "白(&W)"
        '
        'mnuIconBlack
        '
        Me.mnuIconBlack.Name = "mnuIconBlack"
        Me.mnuIconBlack.Size = New System.Drawing.Size(110, 22)
        Me.mnuIconBlack.Text = "黒(&K)"
        '
        'mnuChangeTitle
        '
        Me.mnuChangeTitle.Name = "mnuChangeTitle"
        Me.mnuChangeTitle.Size = New System.Drawing.Size(166, 22)
        Me.mnuChangeTitle.Text = "タイトル変更(&T)"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContents, Me.mnuDemand, Me.ToolStripMenuItem2, Me.mnuAbout})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'mnuContents
        '
        Me.mnuContents.Name = "mnuContents"
        Me.mnuContents.Size = New System.Drawing.Size(178, 22)
        Me.mnuContents.Text = "目次(&C)"
        '
        'mnuDemand
        '
        Me.mnuDemand.Name = "mnuDemand"
        Me.mnuDemand.Size = New System.Drawing.Size(178, 22)
        Me.mnuDemand.Text = "ご意見ご要望(&D)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(175, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(178, 22)
        Me.mnuAbout.Text = "バージョン情報(&A)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblDataBaseFileName})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 384)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(540, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(114, 17)
        Me.ToolStripStatusLabel1.Text = "データベースファイル名："
        '
        'lblDataBaseFileName
        '
        Me.lblDataBaseFileName.Name = "lblDataBaseFileName"
        Me.lblDataBaseFileName.Size = New System.Drawing.Size(49, 17)
        Me.lblDataBaseFileName.Text = "[未選択]"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(540, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdRefresh.Image = CType(resources.GetObject("cmdRefresh.Image"), System.Drawing.Image)
        Me.cmdRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(23, 22)
        Me.cmdRefresh.Text = "ToolStripButton1"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 51)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(540, 333)
        Me.DataGridView1.TabIndex = 3
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmDebugViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 406)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmDebugViewer"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectDataBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents オプションPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSqlEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuChangeIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblDataBaseFileName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuIconBlue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIconRed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIconYellow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIconGreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIconWhite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIconBlack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChangeTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDemand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem

End Class
