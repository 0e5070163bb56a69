<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Me.lb_pathname = New System.Windows.Forms.Label()
        Me.tx_shapePath = New System.Windows.Forms.TextBox()
        Me.bt_accept = New System.Windows.Forms.Button()
        Me.lb_num = New System.Windows.Forms.Label()
        Me.num = New System.Windows.Forms.NumericUpDown()
        CType(Me.num, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb_pathname
        '
        Me.lb_pathname.AutoSize = True
        Me.lb_pathname.Location = New System.Drawing.Point(10, 14)
        Me.lb_pathname.Name = "lb_pathname"
        Me.lb_pathname.Size = New System.Drawing.Size(131, 12)
        Me.lb_pathname.TabIndex = 0
        Me.lb_pathname.Text = "形定義データのフォルダ(&F):"
        '
        'tx_shapePath
        '
        Me.tx_shapePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tx_shapePath.Location = New System.Drawing.Point(12, 38)
        Me.tx_shapePath.Name = "tx_shapePath"
        Me.tx_shapePath.Size = New System.Drawing.Size(341, 19)
        Me.tx_shapePath.TabIndex = 1
        '
        'bt_accept
        '
        Me.bt_accept.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_accept.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_accept.Location = New System.Drawing.Point(278, 9)
        Me.bt_accept.Name = "bt_accept"
        Me.bt_accept.Size = New System.Drawing.Size(75, 23)
        Me.bt_accept.TabIndex = 7
        Me.bt_accept.Text = "開く"
        Me.bt_accept.UseVisualStyleBackColor = True
        '
        'lb_num
        '
        Me.lb_num.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_num.AutoSize = True
        Me.lb_num.Location = New System.Drawing.Point(164, 14)
        Me.lb_num.Name = "lb_num"
        Me.lb_num.Size = New System.Drawing.Size(56, 12)
        Me.lb_num.TabIndex = 5
        Me.lb_num.Text = "形番号(&S)"
        '
        'num
        '
        Me.num.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num.Hexadecimal = True
        Me.num.Location = New System.Drawing.Point(226, 12)
        Me.num.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num.Name = "num"
        Me.num.Size = New System.Drawing.Size(46, 19)
        Me.num.TabIndex = 6
        '
        'main
        '
        Me.AcceptButton = Me.bt_accept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(365, 69)
        Me.Controls.Add(Me.bt_accept)
        Me.Controls.Add(Me.lb_num)
        Me.Controls.Add(Me.num)
        Me.Controls.Add(Me.tx_shapePath)
        Me.Controls.Add(Me.lb_pathname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.Text = "形定義データを開く"
        CType(Me.num, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lb_pathname As System.Windows.Forms.Label
    Private WithEvents tx_shapePath As System.Windows.Forms.TextBox
    Private WithEvents bt_accept As System.Windows.Forms.Button
    Private WithEvents lb_num As System.Windows.Forms.Label
    Private WithEvents num As System.Windows.Forms.NumericUpDown

End Class
