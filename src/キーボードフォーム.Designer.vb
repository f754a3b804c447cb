<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class キーボードフォーム
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントのリストをクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            If disposing Then toolTip1.Dispose()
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.地F2 = New System.Windows.Forms.CheckBox()
        Me.地12 = New System.Windows.Forms.CheckBox()
        Me.地11 = New System.Windows.Forms.CheckBox()
        Me.地f10 = New System.Windows.Forms.CheckBox()
        Me.地f9 = New System.Windows.Forms.CheckBox()
        Me.地f8 = New System.Windows.Forms.CheckBox()
        Me.地f7 = New System.Windows.Forms.CheckBox()
        Me.地f6 = New System.Windows.Forms.CheckBox()
        Me.地f5 = New System.Windows.Forms.CheckBox()
        Me.地f4 = New System.Windows.Forms.CheckBox()
        Me.地f3 = New System.Windows.Forms.CheckBox()
        Me.地F1 = New System.Windows.Forms.CheckBox()
        Me.地Y = New System.Windows.Forms.CheckBox()
        Me.地T = New System.Windows.Forms.CheckBox()
        Me.地R = New System.Windows.Forms.CheckBox()
        Me.地E = New System.Windows.Forms.CheckBox()
        Me.地W = New System.Windows.Forms.CheckBox()
        Me.地Q = New System.Windows.Forms.CheckBox()
        Me.地M = New System.Windows.Forms.CheckBox()
        Me.地N = New System.Windows.Forms.CheckBox()
        Me.地B = New System.Windows.Forms.CheckBox()
        Me.地V = New System.Windows.Forms.CheckBox()
        Me.地C = New System.Windows.Forms.CheckBox()
        Me.地X = New System.Windows.Forms.CheckBox()
        Me.地Z = New System.Windows.Forms.CheckBox()
        Me.地L = New System.Windows.Forms.CheckBox()
        Me.地K = New System.Windows.Forms.CheckBox()
        Me.地J = New System.Windows.Forms.CheckBox()
        Me.地H = New System.Windows.Forms.CheckBox()
        Me.地G = New System.Windows.Forms.CheckBox()
        Me.地F = New System.Windows.Forms.CheckBox()
        Me.地D = New System.Windows.Forms.CheckBox()
        Me.地S = New System.Windows.Forms.CheckBox()
        Me.地A = New System.Windows.Forms.CheckBox()
        Me.地P = New System.Windows.Forms.CheckBox()
        Me.地O = New System.Windows.Forms.CheckBox()
        Me.地I = New System.Windows.Forms.CheckBox()
        Me.地U = New System.Windows.Forms.CheckBox()
        Me.地d0 = New System.Windows.Forms.CheckBox()
        Me.地d9 = New System.Windows.Forms.CheckBox()
        Me.地d8 = New System.Windows.Forms.CheckBox()
        Me.地d7 = New System.Windows.Forms.CheckBox()
        Me.地d6 = New System.Windows.Forms.CheckBox()
        Me.地d5 = New System.Windows.Forms.CheckBox()
        Me.地d4 = New System.Windows.Forms.CheckBox()
        Me.地d3 = New System.Windows.Forms.CheckBox()
        Me.地d2 = New System.Windows.Forms.CheckBox()
        Me.地d1 = New System.Windows.Forms.CheckBox()
        Me.Chシフト = New System.Windows.Forms.CheckBox()
        Me.Chコントロール = New System.Windows.Forms.CheckBox()
        Me.Lラベル = New System.Windows.Forms.Label()
        Me.Bノーマル = New System.Windows.Forms.Button()
        Me.Bコントロール同時 = New System.Windows.Forms.Button()
        Me.Bシフト同時 = New System.Windows.Forms.Button()
        Me.L押しながら = New System.Windows.Forms.Label()
        Me.地上 = New System.Windows.Forms.CheckBox()
        Me.地下 = New System.Windows.Forms.CheckBox()
        Me.地左 = New System.Windows.Forms.CheckBox()
        Me.地右 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(818, 403)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(152, 61)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.キーボ
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(258, 82)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(712, 300)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        '地F2
        '
        Me.地F2.Appearance = System.Windows.Forms.Appearance.Button
        Me.地F2.BackColor = System.Drawing.Color.White
        Me.地F2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地F2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地F2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地F2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地F2.Location = New System.Drawing.Point(355, 95)
        Me.地F2.Margin = New System.Windows.Forms.Padding(2)
        Me.地F2.Name = "地F2"
        Me.地F2.Size = New System.Drawing.Size(30, 27)
        Me.地F2.TabIndex = 106
        Me.地F2.Text = "F2"
        Me.地F2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地F2.UseVisualStyleBackColor = False
        '
        '地12
        '
        Me.地12.Appearance = System.Windows.Forms.Appearance.Button
        Me.地12.BackColor = System.Drawing.Color.White
        Me.地12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地12.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地12.Location = New System.Drawing.Point(765, 95)
        Me.地12.Margin = New System.Windows.Forms.Padding(2)
        Me.地12.Name = "地12"
        Me.地12.Size = New System.Drawing.Size(30, 27)
        Me.地12.TabIndex = 105
        Me.地12.Text = "F12"
        Me.地12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地12.UseVisualStyleBackColor = False
        '
        '地11
        '
        Me.地11.Appearance = System.Windows.Forms.Appearance.Button
        Me.地11.BackColor = System.Drawing.Color.White
        Me.地11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地11.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地11.Location = New System.Drawing.Point(724, 95)
        Me.地11.Margin = New System.Windows.Forms.Padding(2)
        Me.地11.Name = "地11"
        Me.地11.Size = New System.Drawing.Size(30, 27)
        Me.地11.TabIndex = 104
        Me.地11.Text = "F11"
        Me.地11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地11.UseVisualStyleBackColor = False
        '
        '地f10
        '
        Me.地f10.Appearance = System.Windows.Forms.Appearance.Button
        Me.地f10.BackColor = System.Drawing.Color.White
        Me.地f10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地f10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地f10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地f10.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地f10.Location = New System.Drawing.Point(683, 95)
        Me.地f10.Margin = New System.Windows.Forms.Padding(2)
        Me.地f10.Name = "地f10"
        Me.地f10.Size = New System.Drawing.Size(30, 27)
        Me.地f10.TabIndex = 103
        Me.地f10.Text = "F10"
        Me.地f10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地f10.UseVisualStyleBackColor = False
        '
        '地f9
        '
        Me.地f9.Appearance = System.Windows.Forms.Appearance.Button
        Me.地f9.BackColor = System.Drawing.Color.White
        Me.地f9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地f9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地f9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地f9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地f9.Location = New System.Drawing.Point(642, 95)
        Me.地f9.Margin = New System.Windows.Forms.Padding(2)
        Me.地f9.Name = "地f9"
        Me.地f9.Size = New System.Drawing.Size(30, 27)
        Me.地f9.TabIndex = 102
        Me.地f9.Text = "F9"
        Me.地f9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地f9.UseVisualStyleBackColor = False
        '
        '地f8
        '
        Me.地f8.Appearance = System.Windows.Forms.Appearance.Button
        Me.地f8.BackColor = System.Drawing.Color.White
        Me.地f8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地f8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地f8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地f8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地f8.Location = New System.Drawing.Point(601, 95)
        Me.地f8.Margin = New System.Windows.Forms.Padding(2)
        Me.地f8.Name = "地f8"
        Me.地f8.Size = New System.Drawing.Size(30, 27)
        Me.地f8.TabIndex = 101
        Me.地f8.Text = "F8"
        Me.地f8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地f8.UseVisualStyleBackColor = False
        '
        '地f7
        '
        Me.地f7.Appearance = System.Windows.Forms.Appearance.Button
        Me.地f7.BackColor = System.Drawing.Color.White
        Me.地f7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地f7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地f7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地f7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地f7.Location = New System.Drawing.Point(559, 95)
        Me.地f7.Margin = New System.Windows.Forms.Padding(2)
        Me.地f7.Name = "地f7"
        Me.地f7.Size = New System.Drawing.Size(30, 27)
        Me.地f7.TabIndex = 100
        Me.地f7.Text = "F7"
        Me.地f7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地f7.UseVisualStyleBackColor = False
        '
        '地f6
        '
        Me.地f6.Appearance = System.Windows.Forms.Appearance.Button
        Me.地f6.BackColor = System.Drawing.Color.White
        Me.地f6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地f6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地f6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地f6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地f6.Location = New System.Drawing.Point(518, 95)
        Me.地f6.Margin = New System.Windows.Forms.Padding(2)
        Me.地f6.Name = "地f6"
        Me.地f6.Size = New System.Drawing.Size(30, 27)
        Me.地f6.TabIndex = 99
        Me.地f6.Text = "F6"
        Me.地f6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地f6.UseVisualStyleBackColor = False
        '
        '地f5
        '
        Me.地f5.Appearance = System.Windows.Forms.Appearance.Button
        Me.地f5.BackColor = System.Drawing.Color.White
        Me.地f5.Enabled = False
        Me.地f5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地f5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地f5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地f5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地f5.Location = New System.Drawing.Point(477, 95)
        Me.地f5.Margin = New System.Windows.Forms.Padding(2)
        Me.地f5.Name = "地f5"
        Me.地f5.Size = New System.Drawing.Size(30, 27)
        Me.地f5.TabIndex = 98
        Me.地f5.Text = "F5"
        Me.地f5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地f5.UseVisualStyleBackColor = False
        '
        '地f4
        '
        Me.地f4.Appearance = System.Windows.Forms.Appearance.Button
        Me.地f4.BackColor = System.Drawing.Color.White
        Me.地f4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地f4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地f4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地f4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地f4.Location = New System.Drawing.Point(437, 95)
        Me.地f4.Margin = New System.Windows.Forms.Padding(2)
        Me.地f4.Name = "地f4"
        Me.地f4.Size = New System.Drawing.Size(30, 27)
        Me.地f4.TabIndex = 97
        Me.地f4.Text = "F4"
        Me.地f4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地f4.UseVisualStyleBackColor = False
        '
        '地f3
        '
        Me.地f3.Appearance = System.Windows.Forms.Appearance.Button
        Me.地f3.BackColor = System.Drawing.Color.White
        Me.地f3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地f3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地f3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地f3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地f3.Location = New System.Drawing.Point(396, 95)
        Me.地f3.Margin = New System.Windows.Forms.Padding(2)
        Me.地f3.Name = "地f3"
        Me.地f3.Size = New System.Drawing.Size(30, 27)
        Me.地f3.TabIndex = 96
        Me.地f3.Text = "F3"
        Me.地f3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地f3.UseVisualStyleBackColor = False
        '
        '地F1
        '
        Me.地F1.Appearance = System.Windows.Forms.Appearance.Button
        Me.地F1.BackColor = System.Drawing.Color.White
        Me.地F1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地F1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地F1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地F1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地F1.Location = New System.Drawing.Point(312, 95)
        Me.地F1.Margin = New System.Windows.Forms.Padding(2)
        Me.地F1.Name = "地F1"
        Me.地F1.Size = New System.Drawing.Size(30, 27)
        Me.地F1.TabIndex = 95
        Me.地F1.Text = "F1"
        Me.地F1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地F1.UseVisualStyleBackColor = False
        '
        '地Y
        '
        Me.地Y.Appearance = System.Windows.Forms.Appearance.Button
        Me.地Y.BackColor = System.Drawing.Color.White
        Me.地Y.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地Y.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地Y.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地Y.Location = New System.Drawing.Point(573, 184)
        Me.地Y.Margin = New System.Windows.Forms.Padding(2)
        Me.地Y.Name = "地Y"
        Me.地Y.Size = New System.Drawing.Size(36, 38)
        Me.地Y.TabIndex = 94
        Me.地Y.Text = "Y"
        Me.地Y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地Y.UseVisualStyleBackColor = False
        '
        '地T
        '
        Me.地T.Appearance = System.Windows.Forms.Appearance.Button
        Me.地T.BackColor = System.Drawing.Color.White
        Me.地T.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地T.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地T.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地T.Location = New System.Drawing.Point(524, 184)
        Me.地T.Margin = New System.Windows.Forms.Padding(2)
        Me.地T.Name = "地T"
        Me.地T.Size = New System.Drawing.Size(36, 38)
        Me.地T.TabIndex = 93
        Me.地T.Text = "T"
        Me.地T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地T.UseVisualStyleBackColor = False
        '
        '地R
        '
        Me.地R.Appearance = System.Windows.Forms.Appearance.Button
        Me.地R.BackColor = System.Drawing.Color.White
        Me.地R.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地R.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地R.Location = New System.Drawing.Point(477, 183)
        Me.地R.Margin = New System.Windows.Forms.Padding(2)
        Me.地R.Name = "地R"
        Me.地R.Size = New System.Drawing.Size(36, 38)
        Me.地R.TabIndex = 92
        Me.地R.Text = "R"
        Me.地R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地R.UseVisualStyleBackColor = False
        '
        '地E
        '
        Me.地E.Appearance = System.Windows.Forms.Appearance.Button
        Me.地E.BackColor = System.Drawing.Color.White
        Me.地E.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地E.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地E.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地E.Location = New System.Drawing.Point(430, 185)
        Me.地E.Margin = New System.Windows.Forms.Padding(2)
        Me.地E.Name = "地E"
        Me.地E.Size = New System.Drawing.Size(36, 38)
        Me.地E.TabIndex = 91
        Me.地E.Text = "E"
        Me.地E.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地E.UseVisualStyleBackColor = False
        '
        '地W
        '
        Me.地W.Appearance = System.Windows.Forms.Appearance.Button
        Me.地W.BackColor = System.Drawing.Color.White
        Me.地W.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地W.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地W.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地W.Location = New System.Drawing.Point(379, 185)
        Me.地W.Margin = New System.Windows.Forms.Padding(2)
        Me.地W.Name = "地W"
        Me.地W.Size = New System.Drawing.Size(36, 38)
        Me.地W.TabIndex = 90
        Me.地W.Text = "W"
        Me.地W.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地W.UseVisualStyleBackColor = False
        '
        '地Q
        '
        Me.地Q.Appearance = System.Windows.Forms.Appearance.Button
        Me.地Q.BackColor = System.Drawing.Color.White
        Me.地Q.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地Q.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地Q.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地Q.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地Q.Location = New System.Drawing.Point(333, 183)
        Me.地Q.Margin = New System.Windows.Forms.Padding(2)
        Me.地Q.Name = "地Q"
        Me.地Q.Size = New System.Drawing.Size(36, 38)
        Me.地Q.TabIndex = 89
        Me.地Q.Text = "Q"
        Me.地Q.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地Q.UseVisualStyleBackColor = False
        '
        '地M
        '
        Me.地M.Appearance = System.Windows.Forms.Appearance.Button
        Me.地M.BackColor = System.Drawing.Color.White
        Me.地M.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地M.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地M.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地M.Location = New System.Drawing.Point(657, 282)
        Me.地M.Margin = New System.Windows.Forms.Padding(2)
        Me.地M.Name = "地M"
        Me.地M.Size = New System.Drawing.Size(36, 38)
        Me.地M.TabIndex = 88
        Me.地M.Text = "M"
        Me.地M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地M.UseVisualStyleBackColor = False
        '
        '地N
        '
        Me.地N.Appearance = System.Windows.Forms.Appearance.Button
        Me.地N.BackColor = System.Drawing.Color.White
        Me.地N.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地N.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地N.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地N.Location = New System.Drawing.Point(609, 283)
        Me.地N.Margin = New System.Windows.Forms.Padding(2)
        Me.地N.Name = "地N"
        Me.地N.Size = New System.Drawing.Size(36, 38)
        Me.地N.TabIndex = 87
        Me.地N.Text = "N"
        Me.地N.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地N.UseVisualStyleBackColor = False
        '
        '地B
        '
        Me.地B.Appearance = System.Windows.Forms.Appearance.Button
        Me.地B.BackColor = System.Drawing.Color.White
        Me.地B.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地B.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地B.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地B.Location = New System.Drawing.Point(561, 282)
        Me.地B.Margin = New System.Windows.Forms.Padding(2)
        Me.地B.Name = "地B"
        Me.地B.Size = New System.Drawing.Size(36, 38)
        Me.地B.TabIndex = 86
        Me.地B.Text = "B"
        Me.地B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地B.UseVisualStyleBackColor = False
        '
        '地V
        '
        Me.地V.Appearance = System.Windows.Forms.Appearance.Button
        Me.地V.BackColor = System.Drawing.Color.White
        Me.地V.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地V.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地V.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地V.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地V.Location = New System.Drawing.Point(512, 282)
        Me.地V.Margin = New System.Windows.Forms.Padding(2)
        Me.地V.Name = "地V"
        Me.地V.Size = New System.Drawing.Size(36, 38)
        Me.地V.TabIndex = 85
        Me.地V.Text = "V"
        Me.地V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地V.UseVisualStyleBackColor = False
        '
        '地C
        '
        Me.地C.Appearance = System.Windows.Forms.Appearance.Button
        Me.地C.BackColor = System.Drawing.Color.White
        Me.地C.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地C.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地C.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地C.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地C.Location = New System.Drawing.Point(464, 282)
        Me.地C.Margin = New System.Windows.Forms.Padding(2)
        Me.地C.Name = "地C"
        Me.地C.Size = New System.Drawing.Size(36, 38)
        Me.地C.TabIndex = 84
        Me.地C.Text = "C"
        Me.地C.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地C.UseVisualStyleBackColor = False
        '
        '地X
        '
        Me.地X.Appearance = System.Windows.Forms.Appearance.Button
        Me.地X.BackColor = System.Drawing.Color.White
        Me.地X.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地X.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地X.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地X.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地X.Location = New System.Drawing.Point(417, 283)
        Me.地X.Margin = New System.Windows.Forms.Padding(2)
        Me.地X.Name = "地X"
        Me.地X.Size = New System.Drawing.Size(36, 38)
        Me.地X.TabIndex = 83
        Me.地X.Text = "X"
        Me.地X.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地X.UseVisualStyleBackColor = False
        '
        '地Z
        '
        Me.地Z.Appearance = System.Windows.Forms.Appearance.Button
        Me.地Z.BackColor = System.Drawing.Color.White
        Me.地Z.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地Z.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地Z.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地Z.Location = New System.Drawing.Point(369, 282)
        Me.地Z.Margin = New System.Windows.Forms.Padding(2)
        Me.地Z.Name = "地Z"
        Me.地Z.Size = New System.Drawing.Size(36, 38)
        Me.地Z.TabIndex = 82
        Me.地Z.Text = "Z"
        Me.地Z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地Z.UseVisualStyleBackColor = False
        '
        '地L
        '
        Me.地L.Appearance = System.Windows.Forms.Appearance.Button
        Me.地L.BackColor = System.Drawing.Color.White
        Me.地L.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地L.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地L.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地L.Location = New System.Drawing.Point(729, 232)
        Me.地L.Margin = New System.Windows.Forms.Padding(2)
        Me.地L.Name = "地L"
        Me.地L.Size = New System.Drawing.Size(36, 38)
        Me.地L.TabIndex = 81
        Me.地L.Text = "L"
        Me.地L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地L.UseVisualStyleBackColor = False
        '
        '地K
        '
        Me.地K.Appearance = System.Windows.Forms.Appearance.Button
        Me.地K.BackColor = System.Drawing.Color.White
        Me.地K.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地K.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地K.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地K.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地K.Location = New System.Drawing.Point(680, 232)
        Me.地K.Margin = New System.Windows.Forms.Padding(2)
        Me.地K.Name = "地K"
        Me.地K.Size = New System.Drawing.Size(36, 38)
        Me.地K.TabIndex = 80
        Me.地K.Text = "K"
        Me.地K.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地K.UseVisualStyleBackColor = False
        '
        '地J
        '
        Me.地J.Appearance = System.Windows.Forms.Appearance.Button
        Me.地J.BackColor = System.Drawing.Color.White
        Me.地J.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地J.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地J.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地J.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地J.Location = New System.Drawing.Point(632, 232)
        Me.地J.Margin = New System.Windows.Forms.Padding(2)
        Me.地J.Name = "地J"
        Me.地J.Size = New System.Drawing.Size(36, 38)
        Me.地J.TabIndex = 79
        Me.地J.Text = "J"
        Me.地J.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地J.UseVisualStyleBackColor = False
        '
        '地H
        '
        Me.地H.Appearance = System.Windows.Forms.Appearance.Button
        Me.地H.BackColor = System.Drawing.Color.White
        Me.地H.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地H.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地H.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地H.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地H.Location = New System.Drawing.Point(585, 232)
        Me.地H.Margin = New System.Windows.Forms.Padding(2)
        Me.地H.Name = "地H"
        Me.地H.Size = New System.Drawing.Size(36, 38)
        Me.地H.TabIndex = 78
        Me.地H.Text = "H"
        Me.地H.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地H.UseVisualStyleBackColor = False
        '
        '地G
        '
        Me.地G.Appearance = System.Windows.Forms.Appearance.Button
        Me.地G.BackColor = System.Drawing.Color.White
        Me.地G.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地G.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地G.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地G.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地G.Location = New System.Drawing.Point(537, 232)
        Me.地G.Margin = New System.Windows.Forms.Padding(2)
        Me.地G.Name = "地G"
        Me.地G.Size = New System.Drawing.Size(36, 38)
        Me.地G.TabIndex = 77
        Me.地G.Text = "G"
        Me.地G.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地G.UseVisualStyleBackColor = False
        '
        '地F
        '
        Me.地F.Appearance = System.Windows.Forms.Appearance.Button
        Me.地F.BackColor = System.Drawing.Color.White
        Me.地F.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地F.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地F.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地F.Location = New System.Drawing.Point(489, 232)
        Me.地F.Margin = New System.Windows.Forms.Padding(2)
        Me.地F.Name = "地F"
        Me.地F.Size = New System.Drawing.Size(36, 38)
        Me.地F.TabIndex = 76
        Me.地F.Text = "F"
        Me.地F.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地F.UseVisualStyleBackColor = False
        '
        '地D
        '
        Me.地D.Appearance = System.Windows.Forms.Appearance.Button
        Me.地D.BackColor = System.Drawing.Color.White
        Me.地D.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地D.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地D.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地D.Location = New System.Drawing.Point(441, 233)
        Me.地D.Margin = New System.Windows.Forms.Padding(2)
        Me.地D.Name = "地D"
        Me.地D.Size = New System.Drawing.Size(36, 38)
        Me.地D.TabIndex = 75
        Me.地D.Text = "D"
        Me.地D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地D.UseVisualStyleBackColor = False
        '
        '地S
        '
        Me.地S.Appearance = System.Windows.Forms.Appearance.Button
        Me.地S.BackColor = System.Drawing.Color.White
        Me.地S.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地S.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地S.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地S.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地S.Location = New System.Drawing.Point(393, 232)
        Me.地S.Margin = New System.Windows.Forms.Padding(2)
        Me.地S.Name = "地S"
        Me.地S.Size = New System.Drawing.Size(36, 38)
        Me.地S.TabIndex = 74
        Me.地S.Text = "S"
        Me.地S.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地S.UseVisualStyleBackColor = False
        '
        '地A
        '
        Me.地A.Appearance = System.Windows.Forms.Appearance.Button
        Me.地A.BackColor = System.Drawing.Color.White
        Me.地A.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地A.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地A.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地A.Location = New System.Drawing.Point(345, 232)
        Me.地A.Margin = New System.Windows.Forms.Padding(2)
        Me.地A.Name = "地A"
        Me.地A.Size = New System.Drawing.Size(36, 38)
        Me.地A.TabIndex = 73
        Me.地A.Text = "A"
        Me.地A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地A.UseVisualStyleBackColor = False
        '
        '地P
        '
        Me.地P.Appearance = System.Windows.Forms.Appearance.Button
        Me.地P.BackColor = System.Drawing.Color.White
        Me.地P.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地P.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地P.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地P.Location = New System.Drawing.Point(764, 184)
        Me.地P.Margin = New System.Windows.Forms.Padding(2)
        Me.地P.Name = "地P"
        Me.地P.Size = New System.Drawing.Size(36, 38)
        Me.地P.TabIndex = 72
        Me.地P.Text = "P"
        Me.地P.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地P.UseVisualStyleBackColor = False
        '
        '地O
        '
        Me.地O.Appearance = System.Windows.Forms.Appearance.Button
        Me.地O.BackColor = System.Drawing.Color.White
        Me.地O.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地O.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地O.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地O.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地O.Location = New System.Drawing.Point(717, 184)
        Me.地O.Margin = New System.Windows.Forms.Padding(2)
        Me.地O.Name = "地O"
        Me.地O.Size = New System.Drawing.Size(36, 38)
        Me.地O.TabIndex = 71
        Me.地O.Text = "O"
        Me.地O.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地O.UseVisualStyleBackColor = False
        '
        '地I
        '
        Me.地I.Appearance = System.Windows.Forms.Appearance.Button
        Me.地I.BackColor = System.Drawing.Color.White
        Me.地I.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地I.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地I.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地I.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地I.Location = New System.Drawing.Point(668, 182)
        Me.地I.Margin = New System.Windows.Forms.Padding(2)
        Me.地I.Name = "地I"
        Me.地I.Size = New System.Drawing.Size(36, 38)
        Me.地I.TabIndex = 70
        Me.地I.Text = "I"
        Me.地I.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地I.UseVisualStyleBackColor = False
        '
        '地U
        '
        Me.地U.Appearance = System.Windows.Forms.Appearance.Button
        Me.地U.BackColor = System.Drawing.Color.White
        Me.地U.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地U.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地U.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地U.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地U.Location = New System.Drawing.Point(621, 181)
        Me.地U.Margin = New System.Windows.Forms.Padding(2)
        Me.地U.Name = "地U"
        Me.地U.Size = New System.Drawing.Size(36, 38)
        Me.地U.TabIndex = 69
        Me.地U.Text = "U"
        Me.地U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地U.UseVisualStyleBackColor = False
        '
        '地d0
        '
        Me.地d0.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d0.BackColor = System.Drawing.Color.White
        Me.地d0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d0.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d0.Location = New System.Drawing.Point(740, 133)
        Me.地d0.Margin = New System.Windows.Forms.Padding(2)
        Me.地d0.Name = "地d0"
        Me.地d0.Size = New System.Drawing.Size(36, 38)
        Me.地d0.TabIndex = 68
        Me.地d0.Text = "0"
        Me.地d0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d0.UseVisualStyleBackColor = False
        '
        '地d9
        '
        Me.地d9.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d9.BackColor = System.Drawing.Color.White
        Me.地d9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d9.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d9.Location = New System.Drawing.Point(693, 133)
        Me.地d9.Margin = New System.Windows.Forms.Padding(2)
        Me.地d9.Name = "地d9"
        Me.地d9.Size = New System.Drawing.Size(36, 38)
        Me.地d9.TabIndex = 67
        Me.地d9.Text = "9"
        Me.地d9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d9.UseVisualStyleBackColor = False
        '
        '地d8
        '
        Me.地d8.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d8.BackColor = System.Drawing.Color.White
        Me.地d8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d8.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d8.Location = New System.Drawing.Point(645, 133)
        Me.地d8.Margin = New System.Windows.Forms.Padding(2)
        Me.地d8.Name = "地d8"
        Me.地d8.Size = New System.Drawing.Size(36, 38)
        Me.地d8.TabIndex = 66
        Me.地d8.Text = "8"
        Me.地d8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d8.UseVisualStyleBackColor = False
        '
        '地d7
        '
        Me.地d7.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d7.BackColor = System.Drawing.Color.White
        Me.地d7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d7.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d7.Location = New System.Drawing.Point(596, 133)
        Me.地d7.Margin = New System.Windows.Forms.Padding(2)
        Me.地d7.Name = "地d7"
        Me.地d7.Size = New System.Drawing.Size(36, 38)
        Me.地d7.TabIndex = 65
        Me.地d7.Text = "7"
        Me.地d7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d7.UseVisualStyleBackColor = False
        '
        '地d6
        '
        Me.地d6.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d6.BackColor = System.Drawing.Color.White
        Me.地d6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d6.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d6.Location = New System.Drawing.Point(549, 133)
        Me.地d6.Margin = New System.Windows.Forms.Padding(2)
        Me.地d6.Name = "地d6"
        Me.地d6.Size = New System.Drawing.Size(36, 38)
        Me.地d6.TabIndex = 64
        Me.地d6.Text = "6"
        Me.地d6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d6.UseVisualStyleBackColor = False
        '
        '地d5
        '
        Me.地d5.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d5.BackColor = System.Drawing.Color.White
        Me.地d5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d5.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d5.Location = New System.Drawing.Point(501, 133)
        Me.地d5.Margin = New System.Windows.Forms.Padding(2)
        Me.地d5.Name = "地d5"
        Me.地d5.Size = New System.Drawing.Size(36, 38)
        Me.地d5.TabIndex = 63
        Me.地d5.Text = "5"
        Me.地d5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d5.UseVisualStyleBackColor = False
        '
        '地d4
        '
        Me.地d4.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d4.BackColor = System.Drawing.Color.White
        Me.地d4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d4.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d4.Location = New System.Drawing.Point(451, 133)
        Me.地d4.Margin = New System.Windows.Forms.Padding(2)
        Me.地d4.Name = "地d4"
        Me.地d4.Size = New System.Drawing.Size(36, 38)
        Me.地d4.TabIndex = 62
        Me.地d4.Text = "4"
        Me.地d4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d4.UseVisualStyleBackColor = False
        '
        '地d3
        '
        Me.地d3.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d3.BackColor = System.Drawing.Color.White
        Me.地d3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d3.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d3.Location = New System.Drawing.Point(404, 133)
        Me.地d3.Margin = New System.Windows.Forms.Padding(2)
        Me.地d3.Name = "地d3"
        Me.地d3.Size = New System.Drawing.Size(36, 38)
        Me.地d3.TabIndex = 61
        Me.地d3.Text = "3"
        Me.地d3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d3.UseVisualStyleBackColor = False
        '
        '地d2
        '
        Me.地d2.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d2.BackColor = System.Drawing.Color.White
        Me.地d2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d2.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d2.Location = New System.Drawing.Point(355, 133)
        Me.地d2.Margin = New System.Windows.Forms.Padding(2)
        Me.地d2.Name = "地d2"
        Me.地d2.Size = New System.Drawing.Size(36, 38)
        Me.地d2.TabIndex = 60
        Me.地d2.Text = "2"
        Me.地d2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d2.UseVisualStyleBackColor = False
        '
        '地d1
        '
        Me.地d1.Appearance = System.Windows.Forms.Appearance.Button
        Me.地d1.BackColor = System.Drawing.Color.White
        Me.地d1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地d1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地d1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地d1.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地d1.Location = New System.Drawing.Point(308, 133)
        Me.地d1.Margin = New System.Windows.Forms.Padding(2)
        Me.地d1.Name = "地d1"
        Me.地d1.Size = New System.Drawing.Size(36, 38)
        Me.地d1.TabIndex = 59
        Me.地d1.Text = "1"
        Me.地d1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地d1.UseVisualStyleBackColor = False
        '
        'Chシフト
        '
        Me.Chシフト.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chシフト.AutoCheck = False
        Me.Chシフト.BackColor = System.Drawing.Color.Fuchsia
        Me.Chシフト.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Chシフト.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Chシフト.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chシフト.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chシフト.ForeColor = System.Drawing.Color.White
        Me.Chシフト.Location = New System.Drawing.Point(275, 282)
        Me.Chシフト.Margin = New System.Windows.Forms.Padding(2)
        Me.Chシフト.Name = "Chシフト"
        Me.Chシフト.Size = New System.Drawing.Size(81, 38)
        Me.Chシフト.TabIndex = 107
        Me.Chシフト.Text = "Shift"
        Me.Chシフト.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chシフト.UseVisualStyleBackColor = False
        Me.Chシフト.Visible = False
        '
        'Chコントロール
        '
        Me.Chコントロール.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chコントロール.AutoCheck = False
        Me.Chコントロール.BackColor = System.Drawing.Color.Fuchsia
        Me.Chコントロール.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Chコントロール.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Chコントロール.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chコントロール.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chコントロール.ForeColor = System.Drawing.Color.White
        Me.Chコントロール.Location = New System.Drawing.Point(272, 331)
        Me.Chコントロール.Margin = New System.Windows.Forms.Padding(2)
        Me.Chコントロール.Name = "Chコントロール"
        Me.Chコントロール.Size = New System.Drawing.Size(50, 38)
        Me.Chコントロール.TabIndex = 108
        Me.Chコントロール.Text = "ctrl"
        Me.Chコントロール.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chコントロール.UseVisualStyleBackColor = False
        Me.Chコントロール.Visible = False
        '
        'Lラベル
        '
        Me.Lラベル.BackColor = System.Drawing.Color.White
        Me.Lラベル.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lラベル.Font = New System.Drawing.Font("メイリオ", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lラベル.ForeColor = System.Drawing.Color.Magenta
        Me.Lラベル.Location = New System.Drawing.Point(231, 0)
        Me.Lラベル.Name = "Lラベル"
        Me.Lラベル.Size = New System.Drawing.Size(751, 65)
        Me.Lラベル.TabIndex = 109
        Me.Lラベル.Text = "ホットキーに登録するボタンを選んでください"
        Me.Lラベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bノーマル
        '
        Me.Bノーマル.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bノーマル.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bノーマル.Location = New System.Drawing.Point(20, 225)
        Me.Bノーマル.Margin = New System.Windows.Forms.Padding(2)
        Me.Bノーマル.Name = "Bノーマル"
        Me.Bノーマル.Size = New System.Drawing.Size(184, 58)
        Me.Bノーマル.TabIndex = 110
        Me.Bノーマル.Text = "Ctrl + Shft キーを同時に押す"
        Me.Bノーマル.UseVisualStyleBackColor = False
        '
        'Bコントロール同時
        '
        Me.Bコントロール同時.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bコントロール同時.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bコントロール同時.Location = New System.Drawing.Point(20, 302)
        Me.Bコントロール同時.Margin = New System.Windows.Forms.Padding(2)
        Me.Bコントロール同時.Name = "Bコントロール同時"
        Me.Bコントロール同時.Size = New System.Drawing.Size(184, 58)
        Me.Bコントロール同時.TabIndex = 111
        Me.Bコントロール同時.Text = "Ctrl　キーを同時に押しながら"
        Me.Bコントロール同時.UseVisualStyleBackColor = False
        '
        'Bシフト同時
        '
        Me.Bシフト同時.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bシフト同時.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bシフト同時.Location = New System.Drawing.Point(20, 386)
        Me.Bシフト同時.Margin = New System.Windows.Forms.Padding(2)
        Me.Bシフト同時.Name = "Bシフト同時"
        Me.Bシフト同時.Size = New System.Drawing.Size(184, 58)
        Me.Bシフト同時.TabIndex = 112
        Me.Bシフト同時.Text = "Shift　キーを同時に押しながら"
        Me.Bシフト同時.UseVisualStyleBackColor = False
        '
        'L押しながら
        '
        Me.L押しながら.BackColor = System.Drawing.Color.White
        Me.L押しながら.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L押しながら.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L押しながら.ForeColor = System.Drawing.Color.Magenta
        Me.L押しながら.Location = New System.Drawing.Point(20, 70)
        Me.L押しながら.Name = "L押しながら"
        Me.L押しながら.Size = New System.Drawing.Size(184, 135)
        Me.L押しながら.TabIndex = 114
        Me.L押しながら.Text = "同時に押すボタンを選べます"
        Me.L押しながら.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '地上
        '
        Me.地上.Appearance = System.Windows.Forms.Appearance.Button
        Me.地上.BackColor = System.Drawing.Color.White
        Me.地上.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地上.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地上.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地上.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地上.Location = New System.Drawing.Point(1030, 293)
        Me.地上.Margin = New System.Windows.Forms.Padding(2)
        Me.地上.Name = "地上"
        Me.地上.Size = New System.Drawing.Size(32, 38)
        Me.地上.TabIndex = 115
        Me.地上.Text = "↑"
        Me.地上.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地上.UseVisualStyleBackColor = False
        '
        '地下
        '
        Me.地下.Appearance = System.Windows.Forms.Appearance.Button
        Me.地下.BackColor = System.Drawing.Color.White
        Me.地下.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地下.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地下.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地下.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地下.Location = New System.Drawing.Point(1030, 335)
        Me.地下.Margin = New System.Windows.Forms.Padding(2)
        Me.地下.Name = "地下"
        Me.地下.Size = New System.Drawing.Size(32, 38)
        Me.地下.TabIndex = 116
        Me.地下.Text = "↓"
        Me.地下.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地下.UseVisualStyleBackColor = False
        '
        '地左
        '
        Me.地左.Appearance = System.Windows.Forms.Appearance.Button
        Me.地左.BackColor = System.Drawing.Color.White
        Me.地左.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地左.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地左.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地左.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地左.Location = New System.Drawing.Point(994, 335)
        Me.地左.Margin = New System.Windows.Forms.Padding(2)
        Me.地左.Name = "地左"
        Me.地左.Size = New System.Drawing.Size(32, 38)
        Me.地左.TabIndex = 117
        Me.地左.Text = "←"
        Me.地左.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地左.UseVisualStyleBackColor = False
        '
        '地右
        '
        Me.地右.Appearance = System.Windows.Forms.Appearance.Button
        Me.地右.BackColor = System.Drawing.Color.White
        Me.地右.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.地右.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.地右.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.地右.Font = New System.Drawing.Font("Impact", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.地右.Location = New System.Drawing.Point(1066, 335)
        Me.地右.Margin = New System.Windows.Forms.Padding(2)
        Me.地右.Name = "地右"
        Me.地右.Size = New System.Drawing.Size(27, 38)
        Me.地右.TabIndex = 118
        Me.地右.Text = "→"
        Me.地右.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.地右.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.L押しながら)
        Me.Panel1.Controls.Add(Me.Bシフト同時)
        Me.Panel1.Controls.Add(Me.Bノーマル)
        Me.Panel1.Controls.Add(Me.Bコントロール同時)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(231, 481)
        Me.Panel1.TabIndex = 119
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Fuchsia
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(20, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 38)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "同時に押すボタン"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'キーボードフォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 481)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lラベル)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.地右)
        Me.Controls.Add(Me.地左)
        Me.Controls.Add(Me.地下)
        Me.Controls.Add(Me.地上)
        Me.Controls.Add(Me.Chコントロール)
        Me.Controls.Add(Me.Chシフト)
        Me.Controls.Add(Me.地F2)
        Me.Controls.Add(Me.地12)
        Me.Controls.Add(Me.地11)
        Me.Controls.Add(Me.地f10)
        Me.Controls.Add(Me.地f9)
        Me.Controls.Add(Me.地f8)
        Me.Controls.Add(Me.地f7)
        Me.Controls.Add(Me.地f6)
        Me.Controls.Add(Me.地f5)
        Me.Controls.Add(Me.地f4)
        Me.Controls.Add(Me.地f3)
        Me.Controls.Add(Me.地F1)
        Me.Controls.Add(Me.地Y)
        Me.Controls.Add(Me.地T)
        Me.Controls.Add(Me.地R)
        Me.Controls.Add(Me.地E)
        Me.Controls.Add(Me.地W)
        Me.Controls.Add(Me.地Q)
        Me.Controls.Add(Me.地M)
        Me.Controls.Add(Me.地N)
        Me.Controls.Add(Me.地B)
        Me.Controls.Add(Me.地V)
        Me.Controls.Add(Me.地C)
        Me.Controls.Add(Me.地X)
        Me.Controls.Add(Me.地Z)
        Me.Controls.Add(Me.地L)
        Me.Controls.Add(Me.地K)
        Me.Controls.Add(Me.地J)
        Me.Controls.Add(Me.地H)
        Me.Controls.Add(Me.地G)
        Me.Controls.Add(Me.地F)
        Me.Controls.Add(Me.地D)
        Me.Controls.Add(Me.地S)
        Me.Controls.Add(Me.地A)
        Me.Controls.Add(Me.地P)
        Me.Controls.Add(Me.地O)
        Me.Controls.Add(Me.地I)
        Me.Controls.Add(Me.地U)
        Me.Controls.Add(Me.地d0)
        Me.Controls.Add(Me.地d9)
        Me.Controls.Add(Me.地d8)
        Me.Controls.Add(Me.地d7)
        Me.Controls.Add(Me.地d6)
        Me.Controls.Add(Me.地d5)
        Me.Controls.Add(Me.地d4)
        Me.Controls.Add(Me.地d3)
        Me.Controls.Add(Me.地d2)
        Me.Controls.Add(Me.地d1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "キーボードフォーム"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ホットキーを登録します"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents 地F2 As CheckBox
    Friend WithEvents 地12 As CheckBox
    Friend WithEvents 地11 As CheckBox
    Friend WithEvents 地f10 As CheckBox
    Friend WithEvents 地f9 As CheckBox
    Friend WithEvents 地f8 As CheckBox
    Friend WithEvents 地f7 As CheckBox
    Friend WithEvents 地f6 As CheckBox
    Friend WithEvents 地f5 As CheckBox
    Friend WithEvents 地f4 As CheckBox
    Friend WithEvents 地f3 As CheckBox
    Friend WithEvents 地F1 As CheckBox
    Friend WithEvents 地Y As CheckBox
    Friend WithEvents 地T As CheckBox
    Friend WithEvents 地R As CheckBox
    Friend WithEvents 地E As CheckBox
    Friend WithEvents 地W As CheckBox
    Friend WithEvents 地Q As CheckBox
    Friend WithEvents 地M As CheckBox
    Friend WithEvents 地N As CheckBox
    Friend WithEvents 地B As CheckBox
    Friend WithEvents 地V As CheckBox
    Friend WithEvents 地C As CheckBox
    Friend WithEvents 地X As CheckBox
    Friend WithEvents 地Z As CheckBox
    Friend WithEvents 地L As CheckBox
    Friend WithEvents 地K As CheckBox
    Friend WithEvents 地J As CheckBox
    Friend WithEvents 地H As CheckBox
    Friend WithEvents 地G As CheckBox
    Friend WithEvents 地F As CheckBox
    Friend WithEvents 地D As CheckBox
    Friend WithEvents 地S As CheckBox
    Friend WithEvents 地A As CheckBox
    Friend WithEvents 地P As CheckBox
    Friend WithEvents 地O As CheckBox
    Friend WithEvents 地I As CheckBox
    Friend WithEvents 地U As CheckBox
    Friend WithEvents 地d0 As CheckBox
    Friend WithEvents 地d9 As CheckBox
    Friend WithEvents 地d8 As CheckBox
    Friend WithEvents 地d7 As CheckBox
    Friend WithEvents 地d6 As CheckBox
    Friend WithEvents 地d5 As CheckBox
    Friend WithEvents 地d4 As CheckBox
    Friend WithEvents 地d3 As CheckBox
    Friend WithEvents 地d2 As CheckBox
    Friend WithEvents 地d1 As CheckBox
    Friend WithEvents Chシフト As CheckBox
    Friend WithEvents Chコントロール As CheckBox
    Friend WithEvents Lラベル As Label
    Friend WithEvents Bノーマル As Button
    Friend WithEvents Bコントロール同時 As Button
    Friend WithEvents Bシフト同時 As Button
    Friend WithEvents L押しながら As Label
    Friend WithEvents 地上 As CheckBox
    Friend WithEvents 地下 As CheckBox
    Friend WithEvents 地左 As CheckBox
    Friend WithEvents 地右 As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
End Class
