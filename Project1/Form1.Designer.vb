Partial Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	
	Public WithEvents Command2 As System.Windows.Forms.Button
	Friend WithEvents AxImageKit1 As AxImageKit9Lib.AxImageKit
	Friend WithEvents AxImageKit2 As AxImageKit9Lib.AxImageKit
	Public WithEvents Command1 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.AxImageKit1 = New AxImageKit9Lib.AxImageKit()
        Me.AxImageKit2 = New AxImageKit9Lib.AxImageKit()
        CType(Me.AxImageKit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxImageKit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Command2.TabIndex = 2
        Me.Command2.Text = "保存"
        Me.Command2.UseVisualStyleBackColor = False
        Me.Command2.Visible = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(464, 80)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(89, 33)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "イメージの読込"
        Me.Command1.UseVisualStyleBackColor = False
        Me.Command1.Visible = False
        '
        'AxImageKit1
        '
        Me.AxImageKit1.Location = New System.Drawing.Point(12, 12)
        Me.AxImageKit1.Name = "AxImageKit1"
        Me.AxImageKit1.OcxState = CType(resources.GetObject("AxImageKit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxImageKit1.Size = New System.Drawing.Size(596, 408)
        Me.AxImageKit1.TabIndex = 3
        '
        'AxImageKit2
        '
        Me.AxImageKit2.Location = New System.Drawing.Point(268, 222)
        Me.AxImageKit2.Name = "AxImageKit2"
        Me.AxImageKit2.OcxState = CType(resources.GetObject("AxImageKit2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxImageKit2.Size = New System.Drawing.Size(340, 217)
        Me.AxImageKit2.TabIndex = 4
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(620, 471)
        Me.Controls.Add(Me.AxImageKit2)
        Me.Controls.Add(Me.AxImageKit1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "TIFFアペンド"
        CType(Me.AxImageKit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxImageKit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
