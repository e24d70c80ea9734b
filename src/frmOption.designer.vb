<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.optData2 = New System.Windows.Forms.RadioButton
        Me.optData1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtGogo = New GarrolioTextBoxEx.GarrolioTextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtGozen = New GarrolioTextBoxEx.GarrolioTextBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.chkMatome = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkMatome)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.optData2)
        Me.GroupBox1.Controls.Add(Me.optData1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtGogo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtGozen)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(377, 209)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "仕様設定"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(94, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(205, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "※受付データが時間が正確です。"
        '
        'optData2
        '
        Me.optData2.AutoSize = True
        Me.optData2.Location = New System.Drawing.Point(140, 112)
        Me.optData2.Name = "optData2"
        Me.optData2.Size = New System.Drawing.Size(119, 19)
        Me.optData2.TabIndex = 6
        Me.optData2.TabStop = True
        Me.optData2.Text = "受診履歴データ"
        Me.optData2.UseVisualStyleBackColor = True
        '
        'optData1
        '
        Me.optData1.AutoSize = True
        Me.optData1.Location = New System.Drawing.Point(17, 112)
        Me.optData1.Name = "optData1"
        Me.optData1.Size = New System.Drawing.Size(89, 19)
        Me.optData1.TabIndex = 5
        Me.optData1.TabStop = True
        Me.optData1.Text = "受付データ"
        Me.optData1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "処理対象のデータは？"
        '
        'txtGogo
        '
        Me.txtGogo.BackColor = System.Drawing.Color.White
        Me.txtGogo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGogo.Location = New System.Drawing.Point(157, 51)
        Me.txtGogo.Name = "txtGogo"
        Me.txtGogo.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGogo.OutBackColor = System.Drawing.Color.White
        Me.txtGogo.Size = New System.Drawing.Size(62, 22)
        Me.txtGogo.TabIndex = 3
        Me.txtGogo.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 54)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "受付終了時刻　午後"
        Me.Label3.Visible = False
        '
        'txtGozen
        '
        Me.txtGozen.BackColor = System.Drawing.Color.White
        Me.txtGozen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGozen.Location = New System.Drawing.Point(157, 23)
        Me.txtGozen.Name = "txtGozen"
        Me.txtGozen.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGozen.OutBackColor = System.Drawing.Color.White
        Me.txtGozen.Size = New System.Drawing.Size(62, 22)
        Me.txtGozen.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 26)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "午前終了時刻"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(397, 22)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(93, 36)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "保存(&S)"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(397, 76)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(93, 36)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'chkMatome
        '
        Me.chkMatome.AutoSize = True
        Me.chkMatome.Location = New System.Drawing.Point(17, 171)
        Me.chkMatome.Name = "chkMatome"
        Me.chkMatome.Size = New System.Drawing.Size(233, 19)
        Me.chkMatome.TabIndex = 8
        Me.chkMatome.Text = "同一日の複数科は、一つにまとめる"
        Me.chkMatome.UseVisualStyleBackColor = True
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 232)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents txtGogo As GarrolioTextBoxEx.GarrolioTextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtGozen As GarrolioTextBoxEx.GarrolioTextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents optData2 As System.Windows.Forms.RadioButton
    Friend WithEvents optData1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkMatome As System.Windows.Forms.CheckBox
End Class
