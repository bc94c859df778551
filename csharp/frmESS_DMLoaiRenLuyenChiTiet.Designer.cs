namespace ESSUtility
{
    using System;
    using System.Runtime.CompilerServices;
    using Microsoft.VisualBasic.CompilerServices;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Windows.Forms;
    using System.Drawing;
    using DevExpress.XtraEditors;
    using DevExpress.Utils;

    [DesignerGenerated()]
    public partial class frmESS_DMLoaiRenLuyenChiTiet : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        public frmESS_DMLoaiRenLuyenChiTiet()
        {
            Load += new EventHandler(frmESS_DM_Load);
            Paint += new PaintEventHandler(frmESS_DM_Paint);
            InitializeComponent();
        }

        //Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmESS_DMLoaiRenLuyenChiTiet));
            this.cmdDelete = new DevExpress.XtraEditors.SimpleButton();
            this.ImgMain = new DevExpress.Utils.ImageCollection(components);
            this.cmdSave = new DevExpress.XtraEditors.SimpleButton();
            this.Label4 = new System.Windows.Forms.Label();
            this.cmbCap = new System.Windows.Forms.ComboBox();
            this.lblCap = new System.Windows.Forms.Label();
            this.LabelOther = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.txtOther = new System.Windows.Forms.TextBox();
            this.LabelTen = new System.Windows.Forms.Label();
            this.LabelMa = new System.Windows.Forms.Label();
            this.cmdAdd = new DevExpress.XtraEditors.SimpleButton();
            this.cmdCancel = new DevExpress.XtraEditors.SimpleButton();
            this.cmdEdit = new DevExpress.XtraEditors.SimpleButton();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label16 = new System.Windows.Forms.Label();
            this.txtMa = new System.Windows.Forms.TextBox();
            this.txtTen = new System.Windows.Forms.TextBox();
            this.cmdClose = new DevExpress.XtraEditors.SimpleButton();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.ErrorProvider1 = new System.Windows.Forms.ErrorProvider(this.components);
            this.DataGridViewDM = new System.Windows.Forms.DataGridView();
            ((System.ComponentModel.ISupportInitialize)this.ImgMain).BeginInit();
            this.GroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.ErrorProvider1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.DataGridViewDM).BeginInit();
            this.SuspendLayout();
            // 
            // cmdDelete
            // 
            this.cmdDelete.Appearance.Font = new System.Drawing.Font("Times New Roman", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmdDelete.Appearance.Options.UseFont = true;
            this.cmdDelete.ImageIndex = 4;
            this.cmdDelete.ImageList = this.ImgMain;
            this.cmdDelete.Location = new System.Drawing.Point(451, 436);
            this.cmdDelete.Name = "cmdDelete";
            this.cmdDelete.Size = new System.Drawing.Size(89, 30);
            this.cmdDelete.TabIndex = 261;
            this.cmdDelete.Text = "Xóa";
            // 
            // ImgMain
            // 
            this.ImgMain.ImageStream = (DevExpress.Utils.ImageCollectionStreamer)resources.GetObject("ImgMain.ImageStream");
            this.ImgMain.Images.SetKeyName(0, "Add.png");
            this.ImgMain.Images.SetKeyName(1, "Back.png");
            this.ImgMain.Images.SetKeyName(2, "Bar Chart.png");
            this.ImgMain.Images.SetKeyName(3, "Comment.png");
            this.ImgMain.Images.SetKeyName(4, "Delete.png");
            this.ImgMain.Images.SetKeyName(5, "Email.png");
            this.ImgMain.Images.SetKeyName(6, "excel.ico");
            this.ImgMain.Images.SetKeyName(7, "Exit.png");
            this.ImgMain.Images.SetKeyName(8, "Info.png");
            this.ImgMain.Images.SetKeyName(9, "Line Chart.png");
            this.ImgMain.Images.SetKeyName(10, "Load.png");
            this.ImgMain.Images.SetKeyName(11, "Loading.png");
            this.ImgMain.Images.SetKeyName(12, "Modify.png");
            this.ImgMain.Images.SetKeyName(13, "Next.png");
            this.ImgMain.Images.SetKeyName(14, "Picture.png");
            this.ImgMain.Images.SetKeyName(15, "Pie Chart.png");
            this.ImgMain.Images.SetKeyName(16, "Print.png");
            this.ImgMain.Images.SetKeyName(17, "Profile.png");
            this.ImgMain.Images.SetKeyName(18, "Save.png");
            this.ImgMain.Images.SetKeyName(19, "Search.png");
            this.ImgMain.Images.SetKeyName(20, "Warning.png");
            this.ImgMain.Images.SetKeyName(21, "word.ico");
            this.ImgMain.Images.SetKeyName(22, "1665.ico");
            this.ImgMain.Images.SetKeyName(23, "1669.ico");
            this.ImgMain.Images.SetKeyName(24, "2402.ico");
            // 
            // cmdSave
            // 
            this.cmdSave.Appearance.Font = new System.Drawing.Font("Times New Roman", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmdSave.Appearance.Options.UseFont = true;
            this.cmdSave.ImageIndex = 18;
            this.cmdSave.ImageList = this.ImgMain;
            this.cmdSave.Location = new System.Drawing.Point(354, 436);
            this.cmdSave.Name = "cmdSave";
            this.cmdSave.Size = new System.Drawing.Size(89, 30);
            this.cmdSave.TabIndex = 262;
            this.cmdSave.Text = "Lưu";
            this.cmdSave.Visible = false;
            // 
            // Label4
            // 
            this.Label4.BackColor = System.Drawing.Color.Transparent;
            this.Label4.ForeColor = System.Drawing.Color.Red;
            this.Label4.Location = new System.Drawing.Point(597, 13);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(28, 30);
            this.Label4.TabIndex = 95;
            this.Label4.Text = "(*)";
            this.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // cmbCap
            // 
            this.cmbCap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbCap.FormattingEnabled = true;
            this.cmbCap.Location = new System.Drawing.Point(116, 17);
            this.cmbCap.Name = "cmbCap";
            this.cmbCap.Size = new System.Drawing.Size(472, 27);
            this.cmbCap.TabIndex = 94;
            // 
            // lblCap
            // 
            this.lblCap.AutoSize = true;
            this.lblCap.Location = new System.Drawing.Point(7, 20);
            this.lblCap.Name = "lblCap";
            this.lblCap.Size = new System.Drawing.Size(108, 19);
            this.lblCap.TabIndex = 93;
            this.lblCap.Text = "Mã chức vụ    :";
            // 
            // LabelOther
            // 
            this.LabelOther.AutoSize = true;
            this.LabelOther.Location = new System.Drawing.Point(7, 104);
            this.LabelOther.Name = "LabelOther";
            this.LabelOther.Size = new System.Drawing.Size(90, 19);
            this.LabelOther.TabIndex = 92;
            this.LabelOther.Text = "Điểm tối đa";
            // 
            // Label3
            // 
            this.Label3.BackColor = System.Drawing.Color.Transparent;
            this.Label3.ForeColor = System.Drawing.Color.Red;
            this.Label3.Location = new System.Drawing.Point(597, 92);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(28, 30);
            this.Label3.TabIndex = 91;
            this.Label3.Text = "(*)";
            this.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // txtOther
            // 
            this.txtOther.BackColor = System.Drawing.SystemColors.ControlLightLight;
            this.txtOther.Location = new System.Drawing.Point(116, 97);
            this.txtOther.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtOther.MaxLength = 4;
            this.txtOther.Name = "txtOther";
            this.txtOther.Size = new System.Drawing.Size(472, 27);
            this.txtOther.TabIndex = 90;
            // 
            // LabelTen
            // 
            this.LabelTen.AutoSize = true;
            this.LabelTen.Location = new System.Drawing.Point(7, 78);
            this.LabelTen.Name = "LabelTen";
            this.LabelTen.Size = new System.Drawing.Size(108, 19);
            this.LabelTen.TabIndex = 89;
            this.LabelTen.Text = "Mã chức vụ    :";
            // 
            // LabelMa
            // 
            this.LabelMa.AutoSize = true;
            this.LabelMa.Location = new System.Drawing.Point(7, 48);
            this.LabelMa.Name = "LabelMa";
            this.LabelMa.Size = new System.Drawing.Size(108, 19);
            this.LabelMa.TabIndex = 88;
            this.LabelMa.Text = "Mã chức vụ    :";
            // 
            // cmdAdd
            // 
            this.cmdAdd.Appearance.Font = new System.Drawing.Font("Times New Roman", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmdAdd.Appearance.Options.UseFont = true;
            this.cmdAdd.ImageIndex = 0;
            this.cmdAdd.ImageList = this.ImgMain;
            this.cmdAdd.Location = new System.Drawing.Point(257, 436);
            this.cmdAdd.Name = "cmdAdd";
            this.cmdAdd.Size = new System.Drawing.Size(89, 30);
            this.cmdAdd.TabIndex = 263;
            this.cmdAdd.Text = "Thêm";
            // 
            // cmdCancel
            // 
            this.cmdCancel.Appearance.Font = new System.Drawing.Font("Times New Roman", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmdCancel.Appearance.Options.UseFont = true;
            this.cmdCancel.ImageIndex = 24;
            this.cmdCancel.ImageList = this.ImgMain;
            this.cmdCancel.Location = new System.Drawing.Point(451, 436);
            this.cmdCancel.Name = "cmdCancel";
            this.cmdCancel.Size = new System.Drawing.Size(89, 30);
            this.cmdCancel.TabIndex = 264;
            this.cmdCancel.Text = "Hủy";
            this.cmdCancel.Visible = false;
            // 
            // cmdEdit
            // 
            this.cmdEdit.Appearance.Font = new System.Drawing.Font("Times New Roman", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmdEdit.Appearance.Options.UseFont = true;
            this.cmdEdit.ImageIndex = 12;
            this.cmdEdit.ImageList = this.ImgMain;
            this.cmdEdit.Location = new System.Drawing.Point(354, 436);
            this.cmdEdit.Name = "cmdEdit";
            this.cmdEdit.Size = new System.Drawing.Size(89, 30);
            this.cmdEdit.TabIndex = 260;
            this.cmdEdit.Text = "Sửa";
            // 
            // Label1
            // 
            this.Label1.BackColor = System.Drawing.Color.Transparent;
            this.Label1.ForeColor = System.Drawing.Color.Red;
            this.Label1.Location = new System.Drawing.Point(597, 66);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(28, 30);
            this.Label1.TabIndex = 87;
            this.Label1.Text = "(*)";
            this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // Label16
            // 
            this.Label16.BackColor = System.Drawing.Color.Transparent;
            this.Label16.ForeColor = System.Drawing.Color.Red;
            this.Label16.Location = new System.Drawing.Point(597, 40);
            this.Label16.Name = "Label16";
            this.Label16.Size = new System.Drawing.Size(28, 30);
            this.Label16.TabIndex = 86;
            this.Label16.Text = "(*)";
            this.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // txtMa
            // 
            this.txtMa.BackColor = System.Drawing.SystemColors.ControlLightLight;
            this.txtMa.Location = new System.Drawing.Point(116, 45);
            this.txtMa.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtMa.MaxLength = 10;
            this.txtMa.Name = "txtMa";
            this.txtMa.Size = new System.Drawing.Size(472, 27);
            this.txtMa.TabIndex = 84;
            // 
            // txtTen
            // 
            this.txtTen.BackColor = System.Drawing.SystemColors.ControlLightLight;
            this.txtTen.Location = new System.Drawing.Point(116, 71);
            this.txtTen.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtTen.MaxLength = 1000;
            this.txtTen.Name = "txtTen";
            this.txtTen.Size = new System.Drawing.Size(472, 27);
            this.txtTen.TabIndex = 85;
            // 
            // cmdClose
            // 
            this.cmdClose.Appearance.Font = new System.Drawing.Font("Times New Roman", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmdClose.Appearance.Options.UseFont = true;
            this.cmdClose.ImageIndex = 7;
            this.cmdClose.ImageList = this.ImgMain;
            this.cmdClose.Location = new System.Drawing.Point(546, 436);
            this.cmdClose.Name = "cmdClose";
            this.cmdClose.Size = new System.Drawing.Size(89, 30);
            this.cmdClose.TabIndex = 259;
            this.cmdClose.Text = "Thoát";
            // 
            // GroupBox1
            // 
            this.GroupBox1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.GroupBox1.BackColor = System.Drawing.Color.Transparent;
            this.GroupBox1.Controls.Add(this.Label4);
            this.GroupBox1.Controls.Add(this.cmbCap);
            this.GroupBox1.Controls.Add(this.lblCap);
            this.GroupBox1.Controls.Add(this.LabelOther);
            this.GroupBox1.Controls.Add(this.Label3);
            this.GroupBox1.Controls.Add(this.txtOther);
            this.GroupBox1.Controls.Add(this.LabelTen);
            this.GroupBox1.Controls.Add(this.LabelMa);
            this.GroupBox1.Controls.Add(this.Label1);
            this.GroupBox1.Controls.Add(this.Label16);
            this.GroupBox1.Controls.Add(this.txtMa);
            this.GroupBox1.Controls.Add(this.txtTen);
            this.GroupBox1.Location = new System.Drawing.Point(6, 296);
            this.GroupBox1.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Padding = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.GroupBox1.Size = new System.Drawing.Size(624, 133);
            this.GroupBox1.TabIndex = 257;
            this.GroupBox1.TabStop = false;
            // 
            // ErrorProvider1
            // 
            this.ErrorProvider1.ContainerControl = this;
            // 
            // DataGridViewDM
            // 
            this.DataGridViewDM.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.DataGridViewDM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewDM.Location = new System.Drawing.Point(0, 4);
            this.DataGridViewDM.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.DataGridViewDM.Name = "DataGridViewDM";
            this.DataGridViewDM.ReadOnly = true;
            this.DataGridViewDM.Size = new System.Drawing.Size(637, 290);
            this.DataGridViewDM.TabIndex = 258;
            // 
            // frmESS_DMLoaiRenLuyenChiTiet
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(9F, 19F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(637, 471);
            this.Controls.Add(this.cmdDelete);
            this.Controls.Add(this.cmdSave);
            this.Controls.Add(this.cmdAdd);
            this.Controls.Add(this.cmdCancel);
            this.Controls.Add(this.cmdEdit);
            this.Controls.Add(this.cmdClose);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.DataGridViewDM);           
            this.Font = new System.Drawing.Font("Times New Roman", 10.2f, FontStyle.Regular, GraphicsUnit.Point, Conversions.ToByte("0"));
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "frmESS_DMLoaiRenLuyenChiTiet";
            this.Text = " ";
            ((System.ComponentModel.ISupportInitialize)(this.ImgMain)).EndInit();
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ErrorProvider1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewDM)).EndInit();
            this.ResumeLayout(false);

        }
        private SimpleButton _cmdDelete;
        internal virtual SimpleButton cmdDelete
        {
            get
            {
                return _cmdDelete;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = new EventHandler(cmdXoa_ESSClick);
                if (_cmdDelete != null)
                {
                    _cmdDelete.Click -= eventHandler;
                }

                _cmdDelete = value;
                if (_cmdDelete != null)
                {
                    _cmdDelete.Click += eventHandler;
                }
            }
        }
        private DevExpress.Utils.ImageCollection _ImgMain;

        internal virtual DevExpress.Utils.ImageCollection ImgMain
        {
            get
            {
                return _ImgMain;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ImgMain = value;
            }
        }
        private SimpleButton _cmdSave;

        internal virtual SimpleButton cmdSave
        {
            get
            {
                return _cmdSave;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = new EventHandler(cmdSave_Click);
                if (_cmdSave != null)
                {
                    _cmdSave.Click -= eventHandler;
                }

                _cmdSave = value;
                if (_cmdSave != null)
                {
                    _cmdSave.Click += eventHandler;
                }
            }
        }
        private Label _Label4;

        internal virtual Label Label4
        {
            get
            {
                return _Label4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }
        private ComboBox _cmbCap;

        internal virtual ComboBox cmbCap
        {
            get
            {
                return _cmbCap;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cmbCap = value;
            }
        }
        private Label _lblCap;

        internal virtual Label lblCap
        {
            get
            {
                return _lblCap;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblCap = value;
            }
        }
        private Label _LabelOther;

        internal virtual Label LabelOther
        {
            get
            {
                return _LabelOther;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelOther = value;
            }
        }
        private Label _Label3;

        internal virtual Label Label3
        {
            get
            {
                return _Label3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }
        private TextBox _txtOther;

        internal virtual TextBox txtOther
        {
            get
            {
                return _txtOther;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler eventHandler = new KeyPressEventHandler(txtOther_KeyPress);
                if (_txtOther != null)
                {
                    _txtOther.KeyPress -= eventHandler;
                }

                _txtOther = value;
                if (_txtOther != null)
                {
                    _txtOther.KeyPress += eventHandler;
                }
            }
        }
        private Label _LabelTen;

        internal virtual Label LabelTen
        {
            get
            {
                return _LabelTen;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelTen = value;
            }
        }
        private Label _LabelMa;

        internal virtual Label LabelMa
        {
            get
            {
                return _LabelMa;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelMa = value;
            }
        }
        private SimpleButton _cmdAdd;

        internal virtual SimpleButton cmdAdd
        {
            get
            {
                return _cmdAdd;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = new EventHandler(cmdAdd_Click);
                if (_cmdAdd != null)
                {
                    _cmdAdd.Click -= eventHandler;
                }

                _cmdAdd = value;
                if (_cmdAdd != null)
                {
                    _cmdAdd.Click += eventHandler;
                }
            }
        }
        private SimpleButton _cmdCancel;

        internal virtual SimpleButton cmdCancel
        {
            get
            {
                return _cmdCancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = new EventHandler(cmdCancel_Click);
                if (_cmdCancel != null)
                {
                    _cmdCancel.Click -= eventHandler;
                }

                _cmdCancel = value;
                if (_cmdCancel != null)
                {
                    _cmdCancel.Click += eventHandler;
                }
            }
        }
        private SimpleButton _cmdEdit;

        internal virtual SimpleButton cmdEdit
        {
            get
            {
                return _cmdEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = new EventHandler(cmdEdit_Click);
                if (_cmdEdit != null)
                {
                    _cmdEdit.Click -= eventHandler;
                }

                _cmdEdit = value;
                if (_cmdEdit != null)
                {
                    _cmdEdit.Click += eventHandler;
                }
            }
        }
        private Label _Label1;

        internal virtual Label Label1
        {
            get
            {
                return _Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }
        private Label _Label16;

        internal virtual Label Label16
        {
            get
            {
                return _Label16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label16 = value;
            }
        }
        private TextBox _txtMa;

        internal virtual TextBox txtMa
        {
            get
            {
                return _txtMa;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtMa = value;
            }
        }
        private TextBox _txtTen;

        internal virtual TextBox txtTen
        {
            get
            {
                return _txtTen;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtTen = value;
            }
        }
        private SimpleButton _cmdClose;

        internal virtual SimpleButton cmdClose
        {
            get
            {
                return _cmdClose;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = new EventHandler(cmdClose_Click);
                if (_cmdClose != null)
                {
                    _cmdClose.Click -= eventHandler;
                }

                _cmdClose = value;
                if (_cmdClose != null)
                {
                    _cmdClose.Click += eventHandler;
                }
            }
        }
        private GroupBox _GroupBox1;

        internal virtual GroupBox GroupBox1
        {
            get
            {
                return _GroupBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox1 = value;
            }
        }
        private ErrorProvider _ErrorProvider1;

        internal virtual ErrorProvider ErrorProvider1
        {
            get
            {
                return _ErrorProvider1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ErrorProvider1 = value;
            }
        }
        private DataGridView _DataGridViewDM;

        internal virtual DataGridView DataGridViewDM
        {
            get
            {
                return _DataGridViewDM;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = new EventHandler(this.DataGridViewDM_CurrentCellChanged);
                if (_DataGridViewDM != null)
                {
                    _DataGridViewDM.CurrentCellChanged -= eventHandler;
                }

                _DataGridViewDM = value;
                if (_DataGridViewDM != null)
                {
                    _DataGridViewDM.CurrentCellChanged += eventHandler;
                }
            }
        }
    }
}
