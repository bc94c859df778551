/*
 * Maintains one catalogue table in a grid with three text boxes below it for code, name and
 * description. Load sets the captions, builds the grid columns, binds the rows returned by
 * cls.CatalogueLoad and switches to browse mode. Each grid selection copies the current row into
 * the Value fields and the text boxes. Add or Edit sets a mode flag, unlocks the text boxes, locks
 * the grid and swaps the buttons; Save validates, checks for a duplicate code, then inserts or
 * updates and reloads. The Value fields are the state shared by selection, the text boxes and
 * every database call.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace ESSUtility
{
    public partial class frmESS_DMHoanCanhGiaDinh
    {
        /// <summary>
        /// Load and Paint are attached here. InitializeComponent assigns the controls through the
        /// designer properties, and those property setters attach the click and SelectionChanged
        /// handlers. The fields are set before InitializeComponent so loaded is already false when
        /// the grid is created.
        /// </summary>
        public frmESS_DMHoanCanhGiaDinh()
        {
            Load += new EventHandler(frmESS_DM_Load);
            Paint += new PaintEventHandler(frmESS_DM_Paint);
            add = false;
            edit = false;
            loaded = false;
            cls = new clsDanh_muc();
            ValueID = 0;
            ValueMa = "";
            ValueTen = "";
            ValueMoTa = "";
            InitializeComponent();
        }

        /// <summary>
        /// Mode flags set by Add and Edit and cleared by Save or Cancel; Save tests add before
        /// edit.
        /// </summary>
        private bool add;
        private bool edit;
        /// <summary>
        /// Set only after Load succeeds. While it is false, selection changes are ignored, so a
        /// failed Load leaves the text boxes unfilled.
        /// </summary>
        private bool loaded;
        private const string Header = "HOÀN CẢNH GIA ĐÌNH";
        /// <summary>
        /// The field constants must match the column names of the table returned by CatalogueLoad,
        /// because the grid binds by DataPropertyName and cells are read by column Name.
        /// </summary>
        private const string TableName = "dmHoanCanhGiaDinh";
        private const string FieldID = "Id_hc";
        private const string FieldMa = "Ma_hoan_canh";
        private const string FieldTen = "Ten_hoan_canh";
        private const string FieldMoTa = "Mo_ta";
        private const string HeadMa = "Mã hoàn cảnh";
        private const string HeadTen = "Tên hoàn cảnh";
        private const string HeadMota = "Mô tả";
        private clsDanh_muc cls;
        /// <summary>
        /// Values of the last selected row, or of the last text read from the boxes; ValueID is the
        /// key used by delete and update.
        /// </summary>
        private int ValueID;
        private string ValueMa;
        private string ValueTen;
        private string ValueMoTa;

        /// <summary>
        /// Builds the columns by hand, with Name equal to DataPropertyName, so cells can be indexed
        /// by the field constants. It must run once, before the first DataSource is set; each extra
        /// call adds another set of columns.
        /// </summary>
        private void FormatDataGridView()
        {
            mdlCommon.SetUpDataGridView(DataGridViewDM);
            DataGridViewDM.AllowUserToOrderColumns = false;
            DataGridViewDM.AllowUserToAddRows = false;
            // Format colums
            System.Windows.Forms.DataGridViewTextBoxColumn Column0;
            Column0 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            Column0.Name = FieldID;
            Column0.DataPropertyName = FieldID;
            Column0.HeaderText = "id";
            Column0.Width = 10;
            Column0.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            Column0.HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter;
            Column0.ReadOnly = false;
            Column0.Visible = false;
            DataGridViewDM.Columns.Add(Column0);
            System.Windows.Forms.DataGridViewTextBoxColumn Column1;
            Column1 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            Column1.Name = FieldMa;
            Column1.DataPropertyName = FieldMa;
            Column1.HeaderText = HeadMa;
            Column1.Width = 100;
            Column1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            Column1.HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter;
            Column1.ReadOnly = false;
            DataGridViewDM.Columns.Add(Column1);
            System.Windows.Forms.DataGridViewTextBoxColumn Column2;
            Column2 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            Column2.Name = FieldTen;
            Column2.DataPropertyName = FieldTen;
            Column2.HeaderText = HeadTen;
            Column2.Width = 400;
            Column2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft;
            Column2.HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter;
            Column2.ReadOnly = false;
            DataGridViewDM.Columns.Add(Column2);
            System.Windows.Forms.DataGridViewTextBoxColumn Column3;
            Column3 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            Column3.Name = FieldMoTa;
            Column3.DataPropertyName = FieldMoTa;
            Column3.HeaderText = HeadMota;
            Column3.Width = 400;
            Column3.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft;
            Column3.HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter;
            Column3.ReadOnly = false;
            DataGridViewDM.Columns.Add(Column3);
        }

        /// <summary>
        /// Copies the Value fields into the text boxes; GetValueFromUI below copies in the opposite
        /// direction.
        /// </summary>
        private void SetValueFromUI()
        {
            txtMa.Text = ValueMa;
            txtTen.Text = ValueTen;
            txtMoTa.Text = ValueMoTa;
        }

        private void GetValueFromUI()
        {
            ValueMa = txtMa.Text;
            ValueTen = txtTen.Text;
            ValueMoTa = txtMoTa.Text;
        }

        /// <summary>
        /// Every check runs without returning early, so every failing box gets its own error icon,
        /// and focus ends on the last failing box. Example: an empty code and a 60-character name
        /// flag both txtMa and txtTen, and focus ends on txtTen.
        /// </summary>
        private bool ValidForm()
        {
            // Kiểm tra nhập
            bool valid = true;
            // Xóa lỗi cũ
            ErrorProvider1.Clear();
            if (txtMa.Text == "")
            {
                ErrorProvider1.SetError(txtMa, "Bạn phải nhập mã!");
                txtMa.Focus();
                valid = false;
            }

            if (txtTen.Text == "")
            {
                ErrorProvider1.SetError(txtTen, "Bạn phải nhập tên!");
                txtTen.Focus();
                valid = false;
            }

            if (txtMa.Text.Length > 20)
            {
                ErrorProvider1.SetError(txtMa, "Mã quá dài, chỉ được nhập 20 ký tự!");
                txtMa.Focus();
                valid = false;
            }

            if (txtTen.Text.Length > 50)
            {
                ErrorProvider1.SetError(txtTen, "Tên quá dài, chỉ được nhập 50 ký tự!");
                txtTen.Focus();
                valid = false;
            }

            if (txtMoTa.Text.Length > 500)
            {
                ErrorProvider1.SetError(txtMoTa, "Mô tả quá dài, chỉ được nhập 500 ký tự!");
                txtMoTa.Focus();
                valid = false;
            }

            return valid;
        }

        /// <summary>
        /// True gives browse mode (Add, Edit and Delete shown); false gives edit mode (Save and
        /// Cancel shown). Save sits at the same position as Edit, and Cancel at the same position
        /// as Delete, so only one button of each pair is ever visible.
        /// </summary>
        private void VisibleCmd(bool status)
        {
            cmdAdd.Visible = status;
            cmdEdit.Visible = status;
            cmdDelete.Visible = status;
            cmdSave.Visible = !status;
            cmdCancel.Visible = !status;
        }

        private void EnableTextBox(bool status)
        {
            txtMa.Enabled = status;
            txtTen.Enabled = status;
            txtMoTa.Enabled = status;
        }

        /// <summary>
        /// Re-reads the whole table with empty filter arguments, returns to browse mode and
        /// refreshes the boxes from the Value fields. After Load, rebinding can raise
        /// SelectionChanged, which refreshes those fields from the new current row.
        /// </summary>
        private void ReloadDataGridView()
        {
            DataGridViewDM.DataSource = cls.CatalogueLoad(TableName, "", "", "").DefaultView;
            VisibleCmd(true);
            EnableTextBox(false);
            DataGridViewDM.Enabled = true;
            SetValueFromUI();
        }

        /// <summary>
        /// With no current row it shows a message and returns false, leaving the Value fields
        /// unchanged. Otherwise it loads the row into the fields and boxes; the id cell goes
        /// through Conversions.ToInteger.
        /// </summary>
        private bool CheckSelectedGridView()
        {
            var currentRow = DataGridViewDM.CurrentRow;
            if (currentRow != null)
            {
                ValueID = Conversions.ToInteger(currentRow.Cells[FieldID].Value);
                ValueMa = currentRow.Cells[FieldMa].Value.ToString();
                ValueTen = currentRow.Cells[FieldTen].Value.ToString();
                ValueMoTa = currentRow.Cells[FieldMoTa].Value.ToString();
                SetValueFromUI();
                return true;
            }
            else
            {
                mdlMsg.Thongbao("Bạn chưa chọn bản ghi nào !", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter);
                return false;
            }
        }

        /// <summary>
        /// Returns true and shows a message when the code is already in the table; callers then
        /// skip the insert or update.
        /// </summary>
        private bool CheckExist(string Ma)
        {
            if (cls.CheckExist_Ma(TableName, FieldMa, Ma))
            {
                mdlMsg.Thongbao("\"" + Ma + "\" đã tồn tại!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter);
                return true;
            }
            else
            {
                return false;
            }
        }

        private void ShowCaption()
        {
            this.Text = Header;
            LabelMa.Text = HeadMa;
            LabelTen.Text = HeadTen;
            LabelMoTa.Text = HeadMota;
        }

        /// <summary>
        /// The order matters: columns are created before the first bind, and loaded is set last so
        /// that selection events raised during that bind do nothing.
        /// </summary>
        private void frmESS_DM_Load(object sender, EventArgs e)
        {
            try
            {
                ShowCaption();
                FormatDataGridView();
                ReloadDataGridView();
                VisibleCmd(true);
                loaded = true;
            }
            catch (Exception ex)
            {
                mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter);
            }
        }

        /// <summary>
        /// Paints a vertical gradient (90 degrees) from gBgColor1 to gBgColor2 over the whole form,
        /// using a new brush on each paint that is disposed right after.
        /// </summary>
        private void frmESS_DM_Paint(object sender, PaintEventArgs e)
        {
            System.Drawing.Brush brush = new System.Drawing.Drawing2D.LinearGradientBrush(new Rectangle(0, 0, this.Width, this.Height), mdlCommon.gBgColor1, mdlCommon.gBgColor2, 90.0f);
            e.Graphics.FillRectangle(brush, 0, 0, this.Width, this.Height);
            brush.Dispose();
        }

        /// <summary>
        /// Clears the boxes and disables the grid so that a selection change cannot overwrite the
        /// typed values; exceptions are ignored.
        /// </summary>
        private void cmdAdd_Click(object sender, EventArgs e)
        {
            try
            {
                EnableTextBox(true);
                VisibleCmd(false);
                DataGridViewDM.Enabled = false;
                txtMa.Text = "";
                txtTen.Text = "";
                txtMoTa.Text = "";
                add = true;
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Loads the current row first, so ValueMa keeps the original code, which Save compares
        /// against to detect a changed code.
        /// </summary>
        private void cmdEdit_Click(object sender, EventArgs e)
        {
            try
            {
                if (!CheckSelectedGridView())
                    return;
                EnableTextBox(true);
                VisibleCmd(false);
                DataGridViewDM.Enabled = false;
                edit = true;
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Deletes by the ValueID of the current row and reloads only when CatalogueDelete returns
        /// true.
        /// </summary>
        private void cmdXoa_ESSClick(object sender, EventArgs e)
        {
            try
            {
                if (CheckSelectedGridView())
                {
                    if (cls.CatalogueDelete(TableName, FieldID, ValueID))
                        ReloadDataGridView();
                }
            }
            catch (Exception ex)
            {
                mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter);
            }
        }

        /// <summary>
        /// If the code is a duplicate, the flag stays set and the form stays in edit mode, so the
        /// user can correct the code and save again.
        /// </summary>
        private void cmdSave_Click(object sender, EventArgs e)
        {
            try
            {
                if (!ValidForm())
                    return;
                if (add)
                {
                    GetValueFromUI();
                    if (!CheckExist(ValueMa))
                    {
                        cls.CatalogueInsert(TableName, FieldMa, ValueMa, FieldTen, ValueTen, FieldMoTa, ValueMoTa);
                        ReloadDataGridView();
                        add = false;
                    }
                }
                else if (edit)
                {
                    // The duplicate check runs only when the code changed, because an unchanged
                    // code always matches its own row. Example: editing "A01" to "A02" checks
                    // "A02", while keeping "A01" skips the check. GetValueFromUI comes after the
                    // comparison so that ValueMa still holds the original code until then.
                    if (ValueMa != txtMa.Text)
                    {
                        if (!CheckExist(txtMa.Text))
                        {
                            GetValueFromUI();
                            cls.CatalogueUpdate(TableName, FieldID, ValueID.ToString(), FieldMa, ValueMa, FieldTen, ValueTen, FieldMoTa, ValueMoTa);
                            ReloadDataGridView();
                            edit = false;
                        }
                    }
                    else
                    {
                        GetValueFromUI();
                        cls.CatalogueUpdate(TableName, FieldID, ValueID.ToString(), FieldMa, ValueMa, FieldTen, ValueTen, FieldMoTa, ValueMoTa);
                        ReloadDataGridView();
                        edit = false;
                    }
                }
            }
            catch (Exception ex)
            {
                mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter);
            }
        }

        /// <summary>
        /// The reload discards any typed text by refilling the boxes from the Value fields; both
        /// mode flags are then cleared.
        /// </summary>
        private void cmdCancel_Click(object sender, EventArgs e)
        {
            ReloadDataGridView();
            edit = false;
            add = false;
        }

        private void cmdClose_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// Skipped before Load completes and when there is no current row, so the "no record
        /// selected" message is not shown while the selection is empty.
        /// </summary>
        private void DataGridViewDM_SelectionChanged(object sender, EventArgs e)
        {
            if (!loaded || DataGridViewDM.CurrentRow == null)
                return;
            CheckSelectedGridView();
        }
    }
}
