<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmMain))
        Me.PAGES = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_OPEN = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Page = New System.Windows.Forms.TextBox()
        Me.B_CANCEL = New System.Windows.Forms.Button()
        Me.B_OVERWRITE = New System.Windows.Forms.Button()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.B_INSERT = New System.Windows.Forms.Button()
        Me.B_ADD = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ImageKit1 = New AxImageKit9Lib.AxImageKit()
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PAGES
        '
        Me.PAGES.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PAGES.Enabled = False
        Me.PAGES.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PAGES.Location = New System.Drawing.Point(520, 447)
        Me.PAGES.Name = "PAGES"
        Me.PAGES.Size = New System.Drawing.Size(45, 23)
        Me.PAGES.TabIndex = 27
        Me.PAGES.Text = "1"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(504, 449)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "/"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_OPEN
        '
        Me.B_OPEN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.B_OPEN.Location = New System.Drawing.Point(11, 443)
        Me.B_OPEN.Name = "B_OPEN"
        Me.B_OPEN.Size = New System.Drawing.Size(75, 33)
        Me.B_OPEN.TabIndex = 21
        Me.B_OPEN.Text = "開く"
        Me.B_OPEN.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(569, 447)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(37, 22)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "＞"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(419, 447)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(37, 22)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "＜"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Page
        '
        Me.Page.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Page.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Page.Location = New System.Drawing.Point(459, 447)
        Me.Page.Name = "Page"
        Me.Page.Size = New System.Drawing.Size(45, 23)
        Me.Page.TabIndex = 18
        Me.Page.Text = "1"
        Me.Page.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_CANCEL
        '
        Me.B_CANCEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.B_CANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.B_CANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_CANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_CANCEL.Location = New System.Drawing.Point(251, 443)
        Me.B_CANCEL.Name = "B_CANCEL"
        Me.B_CANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_CANCEL.Size = New System.Drawing.Size(75, 33)
        Me.B_CANCEL.TabIndex = 17
        Me.B_CANCEL.Text = "キャンセル"
        Me.B_CANCEL.UseVisualStyleBackColor = False
        '
        'B_OVERWRITE
        '
        Me.B_OVERWRITE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.B_OVERWRITE.BackColor = System.Drawing.SystemColors.Control
        Me.B_OVERWRITE.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_OVERWRITE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_OVERWRITE.Location = New System.Drawing.Point(11, 443)
        Me.B_OVERWRITE.Name = "B_OVERWRITE"
        Me.B_OVERWRITE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_OVERWRITE.Size = New System.Drawing.Size(75, 33)
        Me.B_OVERWRITE.TabIndex = 22
        Me.B_OVERWRITE.Text = "上書き"
        Me.B_OVERWRITE.UseVisualStyleBackColor = False
        '
        'B_CLOSE
        '
        Me.B_CLOSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.B_CLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.B_CLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_CLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_CLOSE.Location = New System.Drawing.Point(91, 443)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_CLOSE.Size = New System.Drawing.Size(75, 33)
        Me.B_CLOSE.TabIndex = 25
        Me.B_CLOSE.Text = "キャンセル"
        Me.B_CLOSE.UseVisualStyleBackColor = False
        '
        'B_INSERT
        '
        Me.B_INSERT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.B_INSERT.BackColor = System.Drawing.SystemColors.Control
        Me.B_INSERT.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_INSERT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_INSERT.Location = New System.Drawing.Point(91, 444)
        Me.B_INSERT.Name = "B_INSERT"
        Me.B_INSERT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_INSERT.Size = New System.Drawing.Size(75, 33)
        Me.B_INSERT.TabIndex = 23
        Me.B_INSERT.Text = "挿入"
        Me.B_INSERT.UseVisualStyleBackColor = False
        '
        'B_ADD
        '
        Me.B_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.B_ADD.BackColor = System.Drawing.SystemColors.Control
        Me.B_ADD.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_ADD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_ADD.Location = New System.Drawing.Point(171, 443)
        Me.B_ADD.Name = "B_ADD"
        Me.B_ADD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_ADD.Size = New System.Drawing.Size(75, 33)
        Me.B_ADD.TabIndex = 24
        Me.B_ADD.Text = "追加"
        Me.B_ADD.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(464, 152)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(88, 33)
        Me.Command2.TabIndex = 29
        Me.Command2.Text = "保存"
        Me.Command2.UseVisualStyleBackColor = False
        Me.Command2.Visible = False
        '
        'Command1
        '
        Me.Command1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(358, 444)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(55, 33)
        Me.Command1.TabIndex = 28
        Me.Command1.Text = "読込"
        Me.Command1.UseVisualStyleBackColor = False
        Me.Command1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ImageKit1
        '
        Me.ImageKit1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageKit1.Location = New System.Drawing.Point(12, 12)
        Me.ImageKit1.Name = "ImageKit1"
        Me.ImageKit1.OcxState = CType(resources.GetObject("ImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageKit1.Size = New System.Drawing.Size(594, 426)
        Me.ImageKit1.TabIndex = 0
        '
        'fmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 482)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.PAGES)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_OPEN)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Page)
        Me.Controls.Add(Me.B_CANCEL)
        Me.Controls.Add(Me.B_OVERWRITE)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.B_INSERT)
        Me.Controls.Add(Me.B_ADD)
        Me.Controls.Add(Me.ImageKit1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fmMain"
        Me.Text = "ページ選択"
        CType(Me.ImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageKit1 As AxImageKit9Lib.AxImageKit
    Friend WithEvents PAGES As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents B_OPEN As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Page As System.Windows.Forms.TextBox
    Public WithEvents B_CANCEL As System.Windows.Forms.Button
    Public WithEvents B_OVERWRITE As System.Windows.Forms.Button
    Public WithEvents B_CLOSE As System.Windows.Forms.Button
    Public WithEvents B_INSERT As System.Windows.Forms.Button
    Public WithEvents B_ADD As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
