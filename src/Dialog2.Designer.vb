<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog2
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.ClearButton = New System.Windows.Forms.Button
        Me.IraiBunLabel = New System.Windows.Forms.Label
        Me.ShikiBanLabel = New System.Windows.Forms.Label
        Me.KakkoMaeLabel = New System.Windows.Forms.Label
        Me.ShikiBanComboBox = New System.Windows.Forms.ComboBox
        Me.KakkoUshiroLabel = New System.Windows.Forms.Label
        Me.ShikiHyojiLabel = New System.Windows.Forms.Label
        Me.IraiShikiLabel = New System.Windows.Forms.Label
        Me.IraiShikiTextBox = New System.Windows.Forms.TextBox
        Me.IraiNaiyoLabel = New System.Windows.Forms.Label
        Me.IraiNaiyoComboBox = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ClearButton, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(171, 229)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(156, 30)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(5, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(68, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClearButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ClearButton.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ClearButton.Location = New System.Drawing.Point(83, 4)
        Me.ClearButton.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(68, 22)
        Me.ClearButton.TabIndex = 1
        Me.ClearButton.Text = "クリア"
        '
        'IraiBunLabel
        '
        Me.IraiBunLabel.AutoSize = True
        Me.IraiBunLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IraiBunLabel.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IraiBunLabel.Location = New System.Drawing.Point(63, 21)
        Me.IraiBunLabel.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.IraiBunLabel.Name = "IraiBunLabel"
        Me.IraiBunLabel.Size = New System.Drawing.Size(140, 23)
        Me.IraiBunLabel.TabIndex = 1
        Me.IraiBunLabel.Text = "依頼文の表示"
        '
        'ShikiBanLabel
        '
        Me.ShikiBanLabel.AutoSize = True
        Me.ShikiBanLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ShikiBanLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ShikiBanLabel.Location = New System.Drawing.Point(31, 77)
        Me.ShikiBanLabel.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ShikiBanLabel.Name = "ShikiBanLabel"
        Me.ShikiBanLabel.Size = New System.Drawing.Size(44, 12)
        Me.ShikiBanLabel.TabIndex = 2
        Me.ShikiBanLabel.Text = "式番号"
        '
        'KakkoMaeLabel
        '
        Me.KakkoMaeLabel.AutoSize = True
        Me.KakkoMaeLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KakkoMaeLabel.Location = New System.Drawing.Point(92, 76)
        Me.KakkoMaeLabel.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.KakkoMaeLabel.Name = "KakkoMaeLabel"
        Me.KakkoMaeLabel.Size = New System.Drawing.Size(18, 24)
        Me.KakkoMaeLabel.TabIndex = 3
        Me.KakkoMaeLabel.Text = "["
        '
        'ShikiBanComboBox
        '
        Me.ShikiBanComboBox.FormattingEnabled = True
        Me.ShikiBanComboBox.Location = New System.Drawing.Point(107, 77)
        Me.ShikiBanComboBox.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ShikiBanComboBox.Name = "ShikiBanComboBox"
        Me.ShikiBanComboBox.Size = New System.Drawing.Size(62, 24)
        Me.ShikiBanComboBox.TabIndex = 4
        '
        'KakkoUshiroLabel
        '
        Me.KakkoUshiroLabel.AutoSize = True
        Me.KakkoUshiroLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KakkoUshiroLabel.Location = New System.Drawing.Point(172, 76)
        Me.KakkoUshiroLabel.Name = "KakkoUshiroLabel"
        Me.KakkoUshiroLabel.Size = New System.Drawing.Size(18, 24)
        Me.KakkoUshiroLabel.TabIndex = 5
        Me.KakkoUshiroLabel.Text = "]"
        '
        'ShikiHyojiLabel
        '
        Me.ShikiHyojiLabel.AutoSize = True
        Me.ShikiHyojiLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ShikiHyojiLabel.Location = New System.Drawing.Point(186, 82)
        Me.ShikiHyojiLabel.Name = "ShikiHyojiLabel"
        Me.ShikiHyojiLabel.Size = New System.Drawing.Size(0, 19)
        Me.ShikiHyojiLabel.TabIndex = 6
        '
        'IraiShikiLabel
        '
        Me.IraiShikiLabel.AutoSize = True
        Me.IraiShikiLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IraiShikiLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.IraiShikiLabel.Location = New System.Drawing.Point(30, 129)
        Me.IraiShikiLabel.Name = "IraiShikiLabel"
        Me.IraiShikiLabel.Size = New System.Drawing.Size(65, 12)
        Me.IraiShikiLabel.TabIndex = 7
        Me.IraiShikiLabel.Text = "依頼する式"
        '
        'IraiShikiTextBox
        '
        Me.IraiShikiTextBox.Location = New System.Drawing.Point(96, 129)
        Me.IraiShikiTextBox.Name = "IraiShikiTextBox"
        Me.IraiShikiTextBox.Size = New System.Drawing.Size(147, 23)
        Me.IraiShikiTextBox.TabIndex = 8
        Me.IraiShikiTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IraiNaiyoLabel
        '
        Me.IraiNaiyoLabel.AutoSize = True
        Me.IraiNaiyoLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IraiNaiyoLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.IraiNaiyoLabel.Location = New System.Drawing.Point(35, 178)
        Me.IraiNaiyoLabel.Name = "IraiNaiyoLabel"
        Me.IraiNaiyoLabel.Size = New System.Drawing.Size(57, 12)
        Me.IraiNaiyoLabel.TabIndex = 9
        Me.IraiNaiyoLabel.Text = "依頼内容"
        '
        'IraiNaiyoComboBox
        '
        Me.IraiNaiyoComboBox.FormattingEnabled = True
        Me.IraiNaiyoComboBox.Items.AddRange(New Object() {"を足す。", "を引く。", "を掛ける。", "で割る。", "を移項する。", "を計算する。", "が解です。", "不定です。", "不能です。", "", "list", "help", "exit", "隠さん"})
        Me.IraiNaiyoComboBox.Location = New System.Drawing.Point(98, 178)
        Me.IraiNaiyoComboBox.Name = "IraiNaiyoComboBox"
        Me.IraiNaiyoComboBox.Size = New System.Drawing.Size(145, 24)
        Me.IraiNaiyoComboBox.TabIndex = 10
        '
        'Dialog2
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ClearButton
        Me.ClientSize = New System.Drawing.Size(341, 272)
        Me.Controls.Add(Me.IraiNaiyoComboBox)
        Me.Controls.Add(Me.IraiNaiyoLabel)
        Me.Controls.Add(Me.IraiShikiTextBox)
        Me.Controls.Add(Me.IraiShikiLabel)
        Me.Controls.Add(Me.ShikiHyojiLabel)
        Me.Controls.Add(Me.KakkoUshiroLabel)
        Me.Controls.Add(Me.ShikiBanComboBox)
        Me.Controls.Add(Me.KakkoMaeLabel)
        Me.Controls.Add(Me.ShikiBanLabel)
        Me.Controls.Add(Me.IraiBunLabel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "助さん"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents IraiBunLabel As System.Windows.Forms.Label
    Friend WithEvents ShikiBanLabel As System.Windows.Forms.Label
    Friend WithEvents KakkoMaeLabel As System.Windows.Forms.Label
    Friend WithEvents ShikiBanComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents KakkoUshiroLabel As System.Windows.Forms.Label
    Friend WithEvents ShikiHyojiLabel As System.Windows.Forms.Label
    Friend WithEvents IraiShikiLabel As System.Windows.Forms.Label
    Friend WithEvents IraiShikiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IraiNaiyoLabel As System.Windows.Forms.Label
    Friend WithEvents IraiNaiyoComboBox As System.Windows.Forms.ComboBox

End Class
