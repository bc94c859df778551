Namespace ESSUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmESS_LoaiThuChi_New_AddEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMa_thu_chi = New System.Windows.Forms.TextBox()
        Me.txtTen_thu_chi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.optKhoan_thu = New System.Windows.Forms.RadioButton()
        Me.optKhoan_chi = New System.Windows.Forms.RadioButton()
        Me.optTien_phong = New System.Windows.Forms.RadioButton()
        Me.optTien_dien = New System.Windows.Forms.RadioButton()
        Me.optTien_nuoc = New System.Windows.Forms.RadioButton()
        Me.cmdThoat = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLuu = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mã thu chi"
        '
        'txtMa_thu_chi
        '
        Me.txtMa_thu_chi.Location = New System.Drawing.Point(136, 10)
        Me.txtMa_thu_chi.Name = "txtMa_thu_chi"
        Me.txtMa_thu_chi.Size = New System.Drawing.Size(172, 34)
        Me.txtMa_thu_chi.TabIndex = 1
        '
        'txtTen_thu_chi
        '
        Me.txtTen_thu_chi.Location = New System.Drawing.Point(136, 48)
        Me.txtTen_thu_chi.Name = "txtTen_thu_chi"
        Me.txtTen_thu_chi.Size = New System.Drawing.Size(494, 34)
        Me.txtTen_thu_chi.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 27)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Loại thu chi"
        '
        'optKhoan_thu
        '
        Me.optKhoan_thu.AutoSize = True
        Me.optKhoan_thu.Checked = True
        Me.optKhoan_thu.Location = New System.Drawing.Point(14, 33)
        Me.optKhoan_thu.Name = "optKhoan_thu"
        Me.optKhoan_thu.Size = New System.Drawing.Size(138, 31)
        Me.optKhoan_thu.TabIndex = 5
        Me.optKhoan_thu.TabStop = True
        Me.optKhoan_thu.Text = "Khoản thu"
        Me.optKhoan_thu.UseVisualStyleBackColor = False
        '
        'optKhoan_chi
        '
        Me.optKhoan_chi.AutoSize = True
        Me.optKhoan_chi.Location = New System.Drawing.Point(173, 33)
        Me.optKhoan_chi.Name = "optKhoan_chi"
        Me.optKhoan_chi.Size = New System.Drawing.Size(136, 31)
        Me.optKhoan_chi.TabIndex = 6
        Me.optKhoan_chi.Text = "Khoản chi"
        Me.optKhoan_chi.UseVisualStyleBackColor = False
        '
        'optTien_phong
        '
        Me.optTien_phong.AutoSize = True
        Me.optTien_phong.Location = New System.Drawing.Point(14, 33)
        Me.optTien_phong.Name = "optTien_phong"
        Me.optTien_phong.Size = New System.Drawing.Size(144, 31)
        Me.optTien_phong.TabIndex = 8
        Me.optTien_phong.Text = "Tiền phòng"
        Me.optTien_phong.UseVisualStyleBackColor = False
        '
        'optTien_dien
        '
        Me.optTien_dien.AutoSize = True
        Me.optTien_dien.Location = New System.Drawing.Point(173, 33)
        Me.optTien_dien.Name = "optTien_dien"
        Me.optTien_dien.Size = New System.Drawing.Size(126, 31)
        Me.optTien_dien.TabIndex = 9
        Me.optTien_dien.Text = "Tiền điện"
        Me.optTien_dien.UseVisualStyleBackColor = False
        '
        'optTien_nuoc
        '
        Me.optTien_nuoc.AutoSize = True
        Me.optTien_nuoc.Location = New System.Drawing.Point(323, 33)
        Me.optTien_nuoc.Name = "optTien_nuoc"
        Me.optTien_nuoc.Size = New System.Drawing.Size(134, 31)
        Me.optTien_nuoc.TabIndex = 10
        Me.optTien_nuoc.Text = "Tiền nước"
        Me.optTien_nuoc.UseVisualStyleBackColor = False
        '
        'cmdThoat
        '
        Me.cmdThoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdThoat.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.857143!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThoat.Appearance.Options.UseFont = True
        Me.cmdThoat.ImageOptions.Image = My.Resources.Resources.Close
        Me.cmdThoat.Location = New System.Drawing.Point(520, 250)
        Me.cmdThoat.Name = "cmdThoat"
        Me.cmdThoat.Size = New System.Drawing.Size(109, 28)
        Me.cmdThoat.TabIndex = 12
        Me.cmdThoat.Text = "Thoát"
        '
        'cmdLuu
        '
        Me.cmdLuu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLuu.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.857143!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuu.Appearance.Options.UseFont = True
        Me.cmdLuu.ImageOptions.Image = My.Resources.Resources.Save
        Me.cmdLuu.Location = New System.Drawing.Point(405, 250)
        Me.cmdLuu.Name = "cmdLuu"
        Me.cmdLuu.Size = New System.Drawing.Size(109, 28)
        Me.cmdLuu.TabIndex = 13
        Me.cmdLuu.Text = "Lưu"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optKhoan_chi)
        Me.GroupBox1.Controls.Add(Me.optKhoan_thu)
        Me.GroupBox1.Location = New System.Drawing.Point(136, 86)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(494, 74)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Khoản thu, chi"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optTien_dien)
        Me.GroupBox2.Controls.Add(Me.optTien_phong)
        Me.GroupBox2.Controls.Add(Me.optTien_nuoc)
        Me.GroupBox2.Location = New System.Drawing.Point(136, 164)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(494, 74)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Khoản nộp"
        '
        'frmESS_LoaiThuChi_New_AddEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 26.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 281)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdLuu)
        Me.Controls.Add(Me.cmdThoat)
        Me.Controls.Add(Me.txtTen_thu_chi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMa_thu_chi)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Times New Roman", 9.857143!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmESS_LoaiThuChi_New_AddEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LOẠI THU CHI"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtMa_thu_chi As TextBox
    Friend WithEvents txtTen_thu_chi As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents optKhoan_thu As RadioButton
    Friend WithEvents optKhoan_chi As RadioButton
    Friend WithEvents optTien_phong As RadioButton
    Friend WithEvents optTien_dien As RadioButton
    Friend WithEvents optTien_nuoc As RadioButton
    Friend WithEvents cmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLuu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
End Class
End Namespace
