<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.정보ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.색상설정ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.화면초기화ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.제작자홈페이지ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.제작자이메일ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.정보ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(141, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(143, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '정보ToolStripMenuItem
        '
        Me.정보ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.색상설정ToolStripMenuItem, Me.화면초기화ToolStripMenuItem, Me.제작자홈페이지ToolStripMenuItem, Me.제작자이메일ToolStripMenuItem})
        Me.정보ToolStripMenuItem.Name = "정보ToolStripMenuItem"
        Me.정보ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.정보ToolStripMenuItem.Text = "정보"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AllowFullOpen = False
        Me.ColorDialog1.SolidColorOnly = True
        '
        '색상설정ToolStripMenuItem
        '
        Me.색상설정ToolStripMenuItem.Image = My.Resources.Resources.edit_blue
        Me.색상설정ToolStripMenuItem.Name = "색상설정ToolStripMenuItem"
        Me.색상설정ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.색상설정ToolStripMenuItem.Text = "색상 설정"
        '
        '화면초기화ToolStripMenuItem
        '
        Me.화면초기화ToolStripMenuItem.Image = My.Resources.Resources.edit_page_blue
        Me.화면초기화ToolStripMenuItem.Name = "화면초기화ToolStripMenuItem"
        Me.화면초기화ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.화면초기화ToolStripMenuItem.Text = "화면 초기화"
        '
        '제작자홈페이지ToolStripMenuItem
        '
        Me.제작자홈페이지ToolStripMenuItem.Image = My.Resources.Resources.web_page_blue
        Me.제작자홈페이지ToolStripMenuItem.Name = "제작자홈페이지ToolStripMenuItem"
        Me.제작자홈페이지ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.제작자홈페이지ToolStripMenuItem.Text = "제작자 홈페이지"
        '
        '제작자이메일ToolStripMenuItem
        '
        Me.제작자이메일ToolStripMenuItem.Image = My.Resources.Resources.email_blue
        Me.제작자이메일ToolStripMenuItem.Name = "제작자이메일ToolStripMenuItem"
        Me.제작자이메일ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.제작자이메일ToolStripMenuItem.Text = "제작자 이메일"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(300, 300)
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drawing Tool"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents 정보ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 제작자이메일ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 제작자홈페이지ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 색상설정ToolStripMenuItem As ToolStripMenuItem
    Private WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents 화면초기화ToolStripMenuItem As ToolStripMenuItem
End Class
