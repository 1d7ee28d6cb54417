<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.components = New System.ComponentModel.Container()
        Me.linkLabelManual = New System.Windows.Forms.LinkLabel()
        Me.labelCountDown = New System.Windows.Forms.Label()
        Me.buttonExit = New System.Windows.Forms.Button()
        Me.groupBoxConnectionInfos = New System.Windows.Forms.GroupBox()
        Me.buttonResetUrl = New System.Windows.Forms.Button()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.textBoxAdminServerUrl = New System.Windows.Forms.TextBox()
        Me.textBoxUserId = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.textBoxPassword = New System.Windows.Forms.TextBox()
        Me.textBoxResults = New System.Windows.Forms.TextBox()
        Me.buttonCalc = New System.Windows.Forms.Button()
        Me.groupBoxCalcType = New System.Windows.Forms.GroupBox()
        Me.buttonSelectOutputFile = New System.Windows.Forms.Button()
        Me.buttonSelectInputFile = New System.Windows.Forms.Button()
        Me.label6 = New System.Windows.Forms.Label()
        Me.radioButtonCalcOptRoute = New System.Windows.Forms.RadioButton()
        Me.radioButtonCalcRoute = New System.Windows.Forms.RadioButton()
        Me.label2 = New System.Windows.Forms.Label()
        Me.textBoxInputFilePath = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.textBoxOutputFilePath = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.timerCalcWait = New System.Windows.Forms.Timer(Me.components)
        Me.groupBoxConnectionInfos.SuspendLayout()
        Me.groupBoxCalcType.SuspendLayout()
        Me.SuspendLayout()
        '
        'linkLabelManual
        '
        Me.linkLabelManual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkLabelManual.AutoSize = True
        Me.linkLabelManual.Location = New System.Drawing.Point(10, 437)
        Me.linkLabelManual.Name = "linkLabelManual"
        Me.linkLabelManual.Size = New System.Drawing.Size(77, 12)
        Me.linkLabelManual.TabIndex = 14
        Me.linkLabelManual.TabStop = True
        Me.linkLabelManual.Text = "マニュアルを開く"
        '
        'labelCountDown
        '
        Me.labelCountDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelCountDown.AutoSize = True
        Me.labelCountDown.Location = New System.Drawing.Point(298, 324)
        Me.labelCountDown.Name = "labelCountDown"
        Me.labelCountDown.Size = New System.Drawing.Size(0, 12)
        Me.labelCountDown.TabIndex = 10
        '
        'buttonExit
        '
        Me.buttonExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonExit.Location = New System.Drawing.Point(418, 432)
        Me.buttonExit.Name = "buttonExit"
        Me.buttonExit.Size = New System.Drawing.Size(75, 23)
        Me.buttonExit.TabIndex = 15
        Me.buttonExit.Text = "終了"
        Me.buttonExit.UseVisualStyleBackColor = True
        '
        'groupBoxConnectionInfos
        '
        Me.groupBoxConnectionInfos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupBoxConnectionInfos.Controls.Add(Me.buttonResetUrl)
        Me.groupBoxConnectionInfos.Controls.Add(Me.label4)
        Me.groupBoxConnectionInfos.Controls.Add(Me.label7)
        Me.groupBoxConnectionInfos.Controls.Add(Me.textBoxAdminServerUrl)
        Me.groupBoxConnectionInfos.Controls.Add(Me.textBoxUserId)
        Me.groupBoxConnectionInfos.Controls.Add(Me.label5)
        Me.groupBoxConnectionInfos.Controls.Add(Me.textBoxPassword)
        Me.groupBoxConnectionInfos.Location = New System.Drawing.Point(12, 12)
        Me.groupBoxConnectionInfos.Name = "groupBoxConnectionInfos"
        Me.groupBoxConnectionInfos.Size = New System.Drawing.Size(481, 131)
        Me.groupBoxConnectionInfos.TabIndex = 8
        Me.groupBoxConnectionInfos.TabStop = False
        Me.groupBoxConnectionInfos.Text = "接続情報"
        '
        'buttonResetUrl
        '
        Me.buttonResetUrl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonResetUrl.Location = New System.Drawing.Point(400, 102)
        Me.buttonResetUrl.Name = "buttonResetUrl"
        Me.buttonResetUrl.Size = New System.Drawing.Size(75, 23)
        Me.buttonResetUrl.TabIndex = 6
        Me.buttonResetUrl.Text = "既定値"
        Me.buttonResetUrl.UseVisualStyleBackColor = True
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(6, 15)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(58, 12)
        Me.label4.TabIndex = 0
        Me.label4.Text = "ユーザーID:"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(8, 89)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(93, 12)
        Me.label7.TabIndex = 4
        Me.label7.Text = "管理サーバーURL:"
        '
        'textBoxAdminServerUrl
        '
        Me.textBoxAdminServerUrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textBoxAdminServerUrl.Location = New System.Drawing.Point(6, 104)
        Me.textBoxAdminServerUrl.Name = "textBoxAdminServerUrl"
        Me.textBoxAdminServerUrl.Size = New System.Drawing.Size(388, 19)
        Me.textBoxAdminServerUrl.TabIndex = 5
        '
        'textBoxUserId
        '
        Me.textBoxUserId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textBoxUserId.Location = New System.Drawing.Point(6, 30)
        Me.textBoxUserId.Name = "textBoxUserId"
        Me.textBoxUserId.Size = New System.Drawing.Size(388, 19)
        Me.textBoxUserId.TabIndex = 1
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(8, 52)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(54, 12)
        Me.label5.TabIndex = 2
        Me.label5.Text = "パスワード:"
        '
        'textBoxPassword
        '
        Me.textBoxPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textBoxPassword.Location = New System.Drawing.Point(6, 67)
        Me.textBoxPassword.Name = "textBoxPassword"
        Me.textBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textBoxPassword.Size = New System.Drawing.Size(388, 19)
        Me.textBoxPassword.TabIndex = 3
        '
        'textBoxResults
        '
        Me.textBoxResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textBoxResults.Location = New System.Drawing.Point(12, 348)
        Me.textBoxResults.Multiline = True
        Me.textBoxResults.Name = "textBoxResults"
        Me.textBoxResults.ReadOnly = True
        Me.textBoxResults.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.textBoxResults.Size = New System.Drawing.Size(481, 78)
        Me.textBoxResults.TabIndex = 13
        '
        'buttonCalc
        '
        Me.buttonCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonCalc.Location = New System.Drawing.Point(418, 319)
        Me.buttonCalc.Name = "buttonCalc"
        Me.buttonCalc.Size = New System.Drawing.Size(75, 23)
        Me.buttonCalc.TabIndex = 11
        Me.buttonCalc.Text = "計算"
        Me.buttonCalc.UseVisualStyleBackColor = True
        '
        'groupBoxCalcType
        '
        Me.groupBoxCalcType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupBoxCalcType.Controls.Add(Me.buttonSelectOutputFile)
        Me.groupBoxCalcType.Controls.Add(Me.buttonSelectInputFile)
        Me.groupBoxCalcType.Controls.Add(Me.label6)
        Me.groupBoxCalcType.Controls.Add(Me.radioButtonCalcOptRoute)
        Me.groupBoxCalcType.Controls.Add(Me.radioButtonCalcRoute)
        Me.groupBoxCalcType.Controls.Add(Me.label2)
        Me.groupBoxCalcType.Controls.Add(Me.textBoxInputFilePath)
        Me.groupBoxCalcType.Controls.Add(Me.label3)
        Me.groupBoxCalcType.Controls.Add(Me.textBoxOutputFilePath)
        Me.groupBoxCalcType.Location = New System.Drawing.Point(12, 149)
        Me.groupBoxCalcType.Name = "groupBoxCalcType"
        Me.groupBoxCalcType.Size = New System.Drawing.Size(481, 164)
        Me.groupBoxCalcType.TabIndex = 9
        Me.groupBoxCalcType.TabStop = False
        Me.groupBoxCalcType.Text = "計算設定"
        '
        'buttonSelectOutputFile
        '
        Me.buttonSelectOutputFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonSelectOutputFile.Location = New System.Drawing.Point(400, 65)
        Me.buttonSelectOutputFile.Name = "buttonSelectOutputFile"
        Me.buttonSelectOutputFile.Size = New System.Drawing.Size(75, 23)
        Me.buttonSelectOutputFile.TabIndex = 5
        Me.buttonSelectOutputFile.Text = "参照"
        Me.buttonSelectOutputFile.UseVisualStyleBackColor = True
        '
        'buttonSelectInputFile
        '
        Me.buttonSelectInputFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonSelectInputFile.Location = New System.Drawing.Point(400, 28)
        Me.buttonSelectInputFile.Name = "buttonSelectInputFile"
        Me.buttonSelectInputFile.Size = New System.Drawing.Size(75, 23)
        Me.buttonSelectInputFile.TabIndex = 2
        Me.buttonSelectInputFile.Text = "参照"
        Me.buttonSelectInputFile.UseVisualStyleBackColor = True
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(75, 136)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(329, 12)
        Me.label6.TabIndex = 8
        Me.label6.Text = "※地点数が20以上ある場合、最適解を得られない可能性があります"
        '
        'radioButtonCalcOptRoute
        '
        Me.radioButtonCalcOptRoute.AutoSize = True
        Me.radioButtonCalcOptRoute.Location = New System.Drawing.Point(10, 114)
        Me.radioButtonCalcOptRoute.Name = "radioButtonCalcOptRoute"
        Me.radioButtonCalcOptRoute.Size = New System.Drawing.Size(371, 16)
        Me.radioButtonCalcOptRoute.TabIndex = 7
        Me.radioButtonCalcOptRoute.Text = "最短ルート計算　:　最適巡回ルート（巡回セールスマン問題）を計算します"
        Me.radioButtonCalcOptRoute.UseVisualStyleBackColor = True
        '
        'radioButtonCalcRoute
        '
        Me.radioButtonCalcRoute.AutoSize = True
        Me.radioButtonCalcRoute.Checked = True
        Me.radioButtonCalcRoute.Location = New System.Drawing.Point(10, 92)
        Me.radioButtonCalcRoute.Name = "radioButtonCalcRoute"
        Me.radioButtonCalcRoute.Size = New System.Drawing.Size(288, 16)
        Me.radioButtonCalcRoute.TabIndex = 6
        Me.radioButtonCalcRoute.TabStop = True
        Me.radioButtonCalcRoute.Text = "ルート計算　　　　:　指定された地点順に計算を行います"
        Me.radioButtonCalcRoute.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(8, 15)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(65, 12)
        Me.label2.TabIndex = 0
        Me.label2.Text = "入力ファイル:"
        '
        'textBoxInputFilePath
        '
        Me.textBoxInputFilePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textBoxInputFilePath.Location = New System.Drawing.Point(6, 30)
        Me.textBoxInputFilePath.Name = "textBoxInputFilePath"
        Me.textBoxInputFilePath.Size = New System.Drawing.Size(388, 19)
        Me.textBoxInputFilePath.TabIndex = 1
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(8, 52)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(65, 12)
        Me.label3.TabIndex = 3
        Me.label3.Text = "出力ファイル:"
        '
        'textBoxOutputFilePath
        '
        Me.textBoxOutputFilePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textBoxOutputFilePath.Location = New System.Drawing.Point(6, 67)
        Me.textBoxOutputFilePath.Name = "textBoxOutputFilePath"
        Me.textBoxOutputFilePath.Size = New System.Drawing.Size(388, 19)
        Me.textBoxOutputFilePath.TabIndex = 4
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(12, 333)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(55, 12)
        Me.label1.TabIndex = 12
        Me.label1.Text = "計算結果:"
        '
        'timerCalcWait
        '
        Me.timerCalcWait.Interval = 1000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 461)
        Me.Controls.Add(Me.linkLabelManual)
        Me.Controls.Add(Me.labelCountDown)
        Me.Controls.Add(Me.buttonExit)
        Me.Controls.Add(Me.groupBoxConnectionInfos)
        Me.Controls.Add(Me.textBoxResults)
        Me.Controls.Add(Me.buttonCalc)
        Me.Controls.Add(Me.groupBoxCalcType)
        Me.Controls.Add(Me.label1)
        Me.MinimumSize = New System.Drawing.Size(525, 500)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "距離計算サービス　ルート計算／最短ルート計算"
        Me.groupBoxConnectionInfos.ResumeLayout(false)
        Me.groupBoxConnectionInfos.PerformLayout
        Me.groupBoxCalcType.ResumeLayout(false)
        Me.groupBoxCalcType.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Private WithEvents linkLabelManual As System.Windows.Forms.LinkLabel
    Private WithEvents labelCountDown As System.Windows.Forms.Label
    Private WithEvents buttonExit As System.Windows.Forms.Button
    Private WithEvents groupBoxConnectionInfos As System.Windows.Forms.GroupBox
    Private WithEvents buttonResetUrl As System.Windows.Forms.Button
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents textBoxAdminServerUrl As System.Windows.Forms.TextBox
    Private WithEvents textBoxUserId As System.Windows.Forms.TextBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents textBoxPassword As System.Windows.Forms.TextBox
    Private WithEvents textBoxResults As System.Windows.Forms.TextBox
    Private WithEvents buttonCalc As System.Windows.Forms.Button
    Private WithEvents groupBoxCalcType As System.Windows.Forms.GroupBox
    Private WithEvents buttonSelectOutputFile As System.Windows.Forms.Button
    Private WithEvents buttonSelectInputFile As System.Windows.Forms.Button
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents radioButtonCalcOptRoute As System.Windows.Forms.RadioButton
    Private WithEvents radioButtonCalcRoute As System.Windows.Forms.RadioButton
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents textBoxInputFilePath As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents textBoxOutputFilePath As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents timerCalcWait As System.Windows.Forms.Timer

End Class
