using System;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using DevExpress.Utils;

namespace ESSUtility
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class frmESS_DMHoanCanhGiaDinh : Form
    {

        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(frmESS_DMHoanCanhGiaDinh));
            DataGridViewDM = new DataGridView();
            GroupBox1 = new GroupBox();
            LabelTen = new Label();
            LabelMa = new Label();
            Label1 = new Label();
            Label16 = new Label();
            txtMa = new TextBox();
            txtTen = new TextBox();
            ErrorProvider1 = new ErrorProvider();
            cmdEdit = new DevExpress.XtraEditors.SimpleButton();
            ImgMain = new ImageCollection();
            cmdAdd = new DevExpress.XtraEditors.SimpleButton();
            cmdCancel = new DevExpress.XtraEditors.SimpleButton();
            cmdDelete = new DevExpress.XtraEditors.SimpleButton();
            cmdClose = new DevExpress.XtraEditors.SimpleButton();
            cmdSave = new DevExpress.XtraEditors.SimpleButton();
            LabelMoTa = new Label();
            txtMoTa = new TextBox();
            ((System.ComponentModel.ISupportInitialize)DataGridViewDM).BeginInit();
            GroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)ErrorProvider1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ImgMain).BeginInit();
            SuspendLayout();
            // 
            // DataGridViewDM
            // 
            DataGridViewDM.Anchor = (AnchorStyles)(AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right);
            DataGridViewDM.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            DataGridViewDM.Location = new Point(0, -1);
            DataGridViewDM.Margin = new Padding(3, 4, 3, 4);
            DataGridViewDM.Name = "DataGridViewDM";
            DataGridViewDM.ReadOnly = true;
            DataGridViewDM.Size = new Size(566, 295);
            DataGridViewDM.TabIndex = 35;
            // 
            // GroupBox1
            // 
            GroupBox1.Anchor = (AnchorStyles)(AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right);
            GroupBox1.BackColor = Color.Transparent;
            GroupBox1.Controls.Add(LabelMoTa);
            GroupBox1.Controls.Add(txtMoTa);
            GroupBox1.Controls.Add(LabelTen);
            GroupBox1.Controls.Add(LabelMa);
            GroupBox1.Controls.Add(Label1);
            GroupBox1.Controls.Add(Label16);
            GroupBox1.Controls.Add(txtMa);
            GroupBox1.Controls.Add(txtTen);
            GroupBox1.Location = new Point(4, 292);
            GroupBox1.Margin = new Padding(3, 4, 3, 4);
            GroupBox1.Name = "GroupBox1";
            GroupBox1.Padding = new Padding(3, 4, 3, 4);
            GroupBox1.Size = new Size(557, 118);
            GroupBox1.TabIndex = 34;
            GroupBox1.TabStop = false;
            // 
            // LabelTen
            // 
            LabelTen.AutoSize = true;
            LabelTen.Location = new Point(6, 46);
            LabelTen.Name = "LabelTen";
            LabelTen.Size = new Size(120, 19);
            LabelTen.TabIndex = 83;
            LabelTen.Text = "Mã chức vụ    :";
            // 
            // LabelMa
            // 
            LabelMa.AutoSize = true;
            LabelMa.Location = new Point(6, 20);
            LabelMa.Name = "LabelMa";
            LabelMa.Size = new Size(120, 19);
            LabelMa.TabIndex = 82;
            LabelMa.Text = "Mã chức vụ    :";
            // 
            // Label1
            // 
            Label1.BackColor = Color.Transparent;
            Label1.ForeColor = Color.Red;
            Label1.Location = new Point(423, 32);
            Label1.Name = "Label1";
            Label1.Size = new Size(28, 30);
            Label1.TabIndex = 81;
            Label1.Text = "(*)";
            Label1.TextAlign = ContentAlignment.MiddleRight;
            // 
            // Label16
            // 
            Label16.BackColor = Color.Transparent;
            Label16.ForeColor = Color.Red;
            Label16.Location = new Point(423, 6);
            Label16.Name = "Label16";
            Label16.Size = new Size(28, 30);
            Label16.TabIndex = 80;
            Label16.Text = "(*)";
            Label16.TextAlign = ContentAlignment.MiddleRight;
            // 
            // txtMa
            // 
            txtMa.BackColor = SystemColors.ControlLightLight;
            txtMa.Location = new Point(116, 13);
            txtMa.Margin = new Padding(3, 4, 3, 4);
            txtMa.MaxLength = 20;
            txtMa.Name = "txtMa";
            txtMa.Size = new Size(301, 27);
            txtMa.TabIndex = 76;
            // 
            // txtTen
            // 
            txtTen.BackColor = SystemColors.ControlLightLight;
            txtTen.Location = new Point(116, 39);
            txtTen.Margin = new Padding(3, 4, 3, 4);
            txtTen.MaxLength = 50;
            txtTen.Name = "txtTen";
            txtTen.Size = new Size(301, 27);
            txtTen.TabIndex = 77;
            // 
            // ErrorProvider1
            // 
            ErrorProvider1.ContainerControl = this;
            // 
            // cmdEdit
            // 
            cmdEdit.Appearance.Font = new Font("Times New Roman", 9.75f, FontStyle.Regular, GraphicsUnit.Point, 0);
            cmdEdit.Appearance.Options.UseFont = true;
            cmdEdit.ImageIndex = 12;
            cmdEdit.ImageList = ImgMain;
            cmdEdit.Location = new Point(282, 417);
            cmdEdit.Name = "cmdEdit";
            cmdEdit.Size = new Size(89, 30);
            cmdEdit.TabIndex = 258;
            cmdEdit.Text = "Sửa";
            // 
            // ImgMain
            // 
            ImgMain.ImageStream = (ImageCollectionStreamer)resources.GetObject("ImgMain.ImageStream");
            ImgMain.Images.SetKeyName(0, "Add.png");
            ImgMain.Images.SetKeyName(1, "Back.png");
            ImgMain.Images.SetKeyName(2, "Bar Chart.png");
            ImgMain.Images.SetKeyName(3, "Comment.png");
            ImgMain.Images.SetKeyName(4, "Delete.png");
            ImgMain.Images.SetKeyName(5, "Email.png");
            ImgMain.Images.SetKeyName(6, "excel.ico");
            ImgMain.Images.SetKeyName(7, "Exit.png");
            ImgMain.Images.SetKeyName(8, "Info.png");
            ImgMain.Images.SetKeyName(9, "Line Chart.png");
            ImgMain.Images.SetKeyName(10, "Load.png");
            ImgMain.Images.SetKeyName(11, "Loading.png");
            ImgMain.Images.SetKeyName(12, "Modify.png");
            ImgMain.Images.SetKeyName(13, "Next.png");
            ImgMain.Images.SetKeyName(14, "Picture.png");
            ImgMain.Images.SetKeyName(15, "Pie Chart.png");
            ImgMain.Images.SetKeyName(16, "Print.png");
            ImgMain.Images.SetKeyName(17, "Profile.png");
            ImgMain.Images.SetKeyName(18, "Save.png");
            ImgMain.Images.SetKeyName(19, "Search.png");
            ImgMain.Images.SetKeyName(20, "Warning.png");
            ImgMain.Images.SetKeyName(21, "word.ico");
            ImgMain.Images.SetKeyName(22, "1665.ico");
            ImgMain.Images.SetKeyName(23, "1669.ico");
            ImgMain.Images.SetKeyName(24, "2402.ico");
            // 
            // cmdAdd
            // 
            cmdAdd.Appearance.Font = new Font("Times New Roman", 9.75f, FontStyle.Regular, GraphicsUnit.Point, 0);
            cmdAdd.Appearance.Options.UseFont = true;
            cmdAdd.ImageIndex = 0;
            cmdAdd.ImageList = ImgMain;
            cmdAdd.Location = new Point(185, 417);
            cmdAdd.Name = "cmdAdd";
            cmdAdd.Size = new Size(89, 30);
            cmdAdd.TabIndex = 261;
            cmdAdd.Text = "Thêm";
            // 
            // cmdCancel
            // 
            cmdCancel.Appearance.Font = new Font("Times New Roman", 9.75f, FontStyle.Regular, GraphicsUnit.Point, 0);
            cmdCancel.Appearance.Options.UseFont = true;
            cmdCancel.ImageIndex = 24;
            cmdCancel.ImageList = ImgMain;
            cmdCancel.Location = new Point(379, 417);
            cmdCancel.Name = "cmdCancel";
            cmdCancel.Size = new Size(89, 30);
            cmdCancel.TabIndex = 262;
            cmdCancel.Text = "Hủy";
            cmdCancel.Visible = false;
            // 
            // cmdDelete
            // 
            cmdDelete.Appearance.Font = new Font("Times New Roman", 9.75f, FontStyle.Regular, GraphicsUnit.Point, 0);
            cmdDelete.Appearance.Options.UseFont = true;
            cmdDelete.ImageIndex = 4;
            cmdDelete.ImageList = ImgMain;
            cmdDelete.Location = new Point(379, 417);
            cmdDelete.Name = "cmdDelete";
            cmdDelete.Size = new Size(89, 30);
            cmdDelete.TabIndex = 259;
            cmdDelete.Text = "Xóa";
            // 
            // cmdClose
            // 
            cmdClose.Appearance.Font = new Font("Times New Roman", 9.75f, FontStyle.Regular, GraphicsUnit.Point, 0);
            cmdClose.Appearance.Options.UseFont = true;
            cmdClose.ImageIndex = 7;
            cmdClose.ImageList = ImgMain;
            cmdClose.Location = new Point(474, 417);
            cmdClose.Name = "cmdClose";
            cmdClose.Size = new Size(89, 30);
            cmdClose.TabIndex = 257;
            cmdClose.Text = "Thoát";
            // 
            // cmdSave
            // 
            cmdSave.Appearance.Font = new Font("Times New Roman", 9.75f, FontStyle.Regular, GraphicsUnit.Point, 0);
            cmdSave.Appearance.Options.UseFont = true;
            cmdSave.ImageIndex = 18;
            cmdSave.ImageList = ImgMain;
            cmdSave.Location = new Point(282, 417);
            cmdSave.Name = "cmdSave";
            cmdSave.Size = new Size(89, 30);
            cmdSave.TabIndex = 260;
            cmdSave.Text = "Lưu";
            cmdSave.Visible = false;
            // 
            // LabelMoTa
            // 
            LabelMoTa.AutoSize = true;
            LabelMoTa.Location = new Point(6, 76);
            LabelMoTa.Name = "LabelMoTa";
            LabelMoTa.Size = new Size(120, 19);
            LabelMoTa.TabIndex = 85;
            LabelMoTa.Text = "Mã chức vụ    :";
            // 
            // txtMoTa
            // 
            txtMoTa.BackColor = SystemColors.ControlLightLight;
            txtMoTa.Location = new Point(116, 69);
            txtMoTa.Margin = new Padding(3, 4, 3, 4);
            txtMoTa.MaxLength = 50;
            txtMoTa.Name = "txtMoTa";
            txtMoTa.Size = new Size(301, 27);
            txtMoTa.TabIndex = 84;
            // 
            // frmESS_DMHoanCanhGiaDinh
            // 
            AutoScaleDimensions = new SizeF(9.0f, 19.0f);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(566, 451);
            Controls.Add(cmdEdit);
            Controls.Add(cmdAdd);
            Controls.Add(cmdCancel);
            Controls.Add(cmdDelete);
            Controls.Add(cmdClose);
            Controls.Add(cmdSave);
            Controls.Add(DataGridViewDM);
            Controls.Add(GroupBox1);
            Font = new Font("Arial", 10.0f);
            Margin = new Padding(3, 4, 3, 4);
            Name = "frmESS_DMHoanCanhGiaDinh";
            Text = "frmESS_DMChucVu";
            ((System.ComponentModel.ISupportInitialize)DataGridViewDM).EndInit();
            GroupBox1.ResumeLayout(false);
            GroupBox1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)ErrorProvider1).EndInit();
            ((System.ComponentModel.ISupportInitialize)ImgMain).EndInit();
            ResumeLayout(false);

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
                EventHandler eventHandler = DataGridViewDM_SelectionChanged;
                if (_DataGridViewDM != null)
                {
                    _DataGridViewDM.SelectionChanged -= eventHandler;
                }

                _DataGridViewDM = value;
                if (_DataGridViewDM != null)
                {
                    _DataGridViewDM.SelectionChanged += eventHandler;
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

        private DevExpress.XtraEditors.SimpleButton _cmdEdit;

        internal virtual DevExpress.XtraEditors.SimpleButton cmdEdit
        {
            get
            {
                return _cmdEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = cmdEdit_Click;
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

        private ImageCollection _ImgMain;

        internal virtual ImageCollection ImgMain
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

        private DevExpress.XtraEditors.SimpleButton _cmdAdd;

        internal virtual DevExpress.XtraEditors.SimpleButton cmdAdd
        {
            get
            {
                return _cmdAdd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = cmdAdd_Click;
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

        private DevExpress.XtraEditors.SimpleButton _cmdCancel;

        internal virtual DevExpress.XtraEditors.SimpleButton cmdCancel
        {
            get
            {
                return _cmdCancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = cmdCancel_Click;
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

        private DevExpress.XtraEditors.SimpleButton _cmdDelete;

        internal virtual DevExpress.XtraEditors.SimpleButton cmdDelete
        {
            get
            {
                return _cmdDelete;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = cmdXoa_ESSClick;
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

        private DevExpress.XtraEditors.SimpleButton _cmdClose;

        internal virtual DevExpress.XtraEditors.SimpleButton cmdClose
        {
            get
            {
                return _cmdClose;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = cmdClose_Click;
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

        private DevExpress.XtraEditors.SimpleButton _cmdSave;

        internal virtual DevExpress.XtraEditors.SimpleButton cmdSave
        {
            get
            {
                return _cmdSave;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = cmdSave_Click;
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

        private Label _LabelMoTa;

        internal virtual Label LabelMoTa
        {
            get
            {
                return _LabelMoTa;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelMoTa = value;
            }
        }

        private TextBox _txtMoTa;

        internal virtual TextBox txtMoTa
        {
            get
            {
                return _txtMoTa;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtMoTa = value;
            }
        }
    }
}
