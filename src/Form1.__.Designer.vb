<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel0 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnColor11 = New System.Windows.Forms.Button()
        Me.BtnColor9 = New System.Windows.Forms.Button()
        Me.BtnColor10 = New System.Windows.Forms.Button()
        Me.BtnColor8 = New System.Windows.Forms.Button()
        Me.BtnColor5 = New System.Windows.Forms.Button()
        Me.BtnColor6 = New System.Windows.Forms.Button()
        Me.BtnColor7 = New System.Windows.Forms.Button()
        Me.BtnColor4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnColor1 = New System.Windows.Forms.Button()
        Me.btnColor2 = New System.Windows.Forms.Button()
        Me.txtDirectory = New System.Windows.Forms.TextBox()
        Me.btnColor3 = New System.Windows.Forms.Button()
        Me.LblVer = New System.Windows.Forms.Label()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Panel0.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel0
        '
        Me.Panel0.BackColor = System.Drawing.SystemColors.Control
        Me.Panel0.Controls.Add(Me.Panel10)
        Me.Panel0.Controls.Add(Me.Panel6)
        Me.Panel0.Controls.Add(Me.Panel9)
        Me.Panel0.Controls.Add(Me.Panel1)
        Me.Panel0.Controls.Add(Me.Panel7)
        Me.Panel0.Controls.Add(Me.Panel8)
        Me.Panel0.Controls.Add(Me.Panel11)
        Me.Panel0.Controls.Add(Me.Panel5)
        Me.Panel0.Controls.Add(Me.Panel4)
        Me.Panel0.Controls.Add(Me.Panel3)
        Me.Panel0.Controls.Add(Me.Panel2)
        Me.Panel0.Controls.Add(Me.BtnColor11)
        Me.Panel0.Controls.Add(Me.BtnColor9)
        Me.Panel0.Controls.Add(Me.BtnColor10)
        Me.Panel0.Controls.Add(Me.BtnColor8)
        Me.Panel0.Controls.Add(Me.BtnColor5)
        Me.Panel0.Controls.Add(Me.BtnColor6)
        Me.Panel0.Controls.Add(Me.BtnColor7)
        Me.Panel0.Controls.Add(Me.BtnColor4)
        Me.Panel0.Controls.Add(Me.Label1)
        Me.Panel0.Controls.Add(Me.btnBrowse)
        Me.Panel0.Controls.Add(Me.Label2)
        Me.Panel0.Controls.Add(Me.btnColor1)
        Me.Panel0.Controls.Add(Me.btnColor2)
        Me.Panel0.Controls.Add(Me.txtDirectory)
        Me.Panel0.Controls.Add(Me.btnColor3)
        Me.Panel0.Location = New System.Drawing.Point(2, 1)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(331, 262)
        Me.Panel0.TabIndex = 13
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Panel20)
        Me.Panel10.Location = New System.Drawing.Point(173, 222)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(64, 20)
        Me.Panel10.TabIndex = 26
        '
        'Panel20
        '
        Me.Panel20.Location = New System.Drawing.Point(78, 24)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(70, 23)
        Me.Panel20.TabIndex = 25
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(93, 163)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(64, 20)
        Me.Panel6.TabIndex = 29
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(15, 221)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(144, 20)
        Me.Panel9.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(15, 105)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 20)
        Me.Panel1.TabIndex = 27
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(173, 163)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(64, 20)
        Me.Panel7.TabIndex = 24
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(254, 163)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(64, 20)
        Me.Panel8.TabIndex = 23
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Location = New System.Drawing.Point(254, 221)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(64, 20)
        Me.Panel11.TabIndex = 22
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(15, 163)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(64, 20)
        Me.Panel5.TabIndex = 21
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(254, 105)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 20)
        Me.Panel4.TabIndex = 20
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(173, 105)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 20)
        Me.Panel3.TabIndex = 19
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(93, 105)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(64, 20)
        Me.Panel2.TabIndex = 18
        '
        'BtnColor11
        '
        Me.BtnColor11.Location = New System.Drawing.Point(254, 192)
        Me.BtnColor11.Name = "BtnColor11"
        Me.BtnColor11.Size = New System.Drawing.Size(64, 24)
        Me.BtnColor11.TabIndex = 17
        Me.BtnColor11.Text = "済"
        Me.BtnColor11.UseVisualStyleBackColor = True
        '
        'BtnColor9
        '
        Me.BtnColor9.Location = New System.Drawing.Point(13, 192)
        Me.BtnColor9.Name = "BtnColor9"
        Me.BtnColor9.Size = New System.Drawing.Size(144, 24)
        Me.BtnColor9.TabIndex = 14
        Me.BtnColor9.Text = "深淵の玉座＆地下祭儀場"
        Me.BtnColor9.UseVisualStyleBackColor = True
        '
        'BtnColor10
        '
        Me.BtnColor10.Location = New System.Drawing.Point(173, 192)
        Me.BtnColor10.Name = "BtnColor10"
        Me.BtnColor10.Size = New System.Drawing.Size(64, 24)
        Me.BtnColor10.TabIndex = 15
        Me.BtnColor10.Text = "その他"
        Me.BtnColor10.UseVisualStyleBackColor = True
        '
        'BtnColor8
        '
        Me.BtnColor8.Location = New System.Drawing.Point(253, 134)
        Me.BtnColor8.Name = "BtnColor8"
        Me.BtnColor8.Size = New System.Drawing.Size(64, 24)
        Me.BtnColor8.TabIndex = 13
        Me.BtnColor8.Text = "各"
        Me.BtnColor8.UseVisualStyleBackColor = True
        '
        'BtnColor5
        '
        Me.BtnColor5.Location = New System.Drawing.Point(13, 134)
        Me.BtnColor5.Name = "BtnColor5"
        Me.BtnColor5.Size = New System.Drawing.Size(64, 24)
        Me.BtnColor5.TabIndex = 10
        Me.BtnColor5.Text = "旧市街地"
        Me.BtnColor5.UseVisualStyleBackColor = True
        '
        'BtnColor6
        '
        Me.BtnColor6.Location = New System.Drawing.Point(93, 134)
        Me.BtnColor6.Name = "BtnColor6"
        Me.BtnColor6.Size = New System.Drawing.Size(64, 24)
        Me.BtnColor6.TabIndex = 12
        Me.BtnColor6.Text = "祭祀場①"
        Me.BtnColor6.UseVisualStyleBackColor = True
        '
        'BtnColor7
        '
        Me.BtnColor7.Location = New System.Drawing.Point(173, 134)
        Me.BtnColor7.Name = "BtnColor7"
        Me.BtnColor7.Size = New System.Drawing.Size(64, 24)
        Me.BtnColor7.TabIndex = 11
        Me.BtnColor7.Text = "祭祀場②"
        Me.BtnColor7.UseVisualStyleBackColor = True
        '
        'BtnColor4
        '
        Me.BtnColor4.Location = New System.Drawing.Point(253, 75)
        Me.BtnColor4.Name = "BtnColor4"
        Me.BtnColor4.Size = New System.Drawing.Size(64, 24)
        Me.BtnColor4.TabIndex = 9
        Me.BtnColor4.Text = "庭園"
        Me.BtnColor4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Chatディレクトリ"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(249, 24)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "選択"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "色設定"
        '
        'btnColor1
        '
        Me.btnColor1.Location = New System.Drawing.Point(13, 75)
        Me.btnColor1.Name = "btnColor1"
        Me.btnColor1.Size = New System.Drawing.Size(64, 24)
        Me.btnColor1.TabIndex = 4
        Me.btnColor1.Text = "渓谷"
        Me.btnColor1.UseVisualStyleBackColor = True
        '
        'btnColor2
        '
        Me.btnColor2.Location = New System.Drawing.Point(93, 75)
        Me.btnColor2.Name = "btnColor2"
        Me.btnColor2.Size = New System.Drawing.Size(64, 24)
        Me.btnColor2.TabIndex = 6
        Me.btnColor2.Text = "回廊"
        Me.btnColor2.UseVisualStyleBackColor = True
        '
        'txtDirectory
        '
        Me.txtDirectory.Location = New System.Drawing.Point(13, 26)
        Me.txtDirectory.Name = "txtDirectory"
        Me.txtDirectory.Size = New System.Drawing.Size(230, 19)
        Me.txtDirectory.TabIndex = 0
        '
        'btnColor3
        '
        Me.btnColor3.Location = New System.Drawing.Point(173, 75)
        Me.btnColor3.Name = "btnColor3"
        Me.btnColor3.Size = New System.Drawing.Size(64, 24)
        Me.btnColor3.TabIndex = 5
        Me.btnColor3.Text = "森林"
        Me.btnColor3.UseVisualStyleBackColor = True
        '
        'LblVer
        '
        Me.LblVer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVer.Location = New System.Drawing.Point(0, 266)
        Me.LblVer.Name = "LblVer"
        Me.LblVer.Size = New System.Drawing.Size(100, 36)
        Me.LblVer.TabIndex = 16
        Me.LblVer.Text = "Ver 0.1"
        Me.LblVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnReset
        '
        Me.BtnReset.Location = New System.Drawing.Point(115, 273)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(96, 23)
        Me.BtnReset.TabIndex = 15
        Me.BtnReset.Text = "デフォルトに戻す"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(230, 273)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 23)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "保存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'FormSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 307)
        Me.Controls.Add(Me.LblVer)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Panel0)
        Me.Name = "FormSetting"
        Me.Text = "設定"
        Me.Panel0.ResumeLayout(False)
        Me.Panel0.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel0 As Panel
    Friend WithEvents BtnColor4 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents btnBrowse As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents btnColor1 As Button
    Friend WithEvents btnColor2 As Button
    Friend WithEvents txtDirectory As TextBox
    Friend WithEvents btnColor3 As Button
    Friend WithEvents LblVer As Label
    Friend WithEvents BtnReset As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents BtnColor11 As Button
    Friend WithEvents BtnColor9 As Button
    Friend WithEvents BtnColor10 As Button
    Friend WithEvents BtnColor8 As Button
    Friend WithEvents BtnColor5 As Button
    Friend WithEvents BtnColor6 As Button
    Friend WithEvents BtnColor7 As Button
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel6 As Panel
End Class
