/*
 * Maintains the dmLoaiRenLuyenChiTiet catalogue through a grid plus a set of editors, reading,
 * inserting, updating and deleting rows through clsDanh_muc. Load fills the type combo from
 * dmLoaiRenLuyen, builds the grid columns, binds the grid to the table's DefaultView and then sets
 * loaded. Moving the grid cursor copies the current row into the Value fields and from there into
 * the editors. Add and Edit unlock the editors, lock the grid and swap the buttons; Save or Cancel
 * reload the grid to return to browse mode. The Value fields are the shared state: they carry the
 * selected row's key and old code into Save, and are overwritten from the editors just before
 * writing.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace ESSUtility
{
    public partial class frmESS_DMLoaiRenLuyenChiTiet
    {
        /// <summary>
        /// Mode flags set by Add or Edit and cleared by a completed Save or by Cancel; Save tests
        /// add before edit.
        /// </summary>
        private bool add;
        private bool edit;
        /// <summary>
        /// Stays false until Load has finished, so the copy methods and the cursor handler do
        /// nothing while the grid is first bound; this is why the ReloadDataGridView call inside
        /// Load leaves the editors untouched.
        /// </summary>
        private bool loaded = false;

        private const string Header = "LOẠI RÈN LUYỆN CHI TIẾT";
        private const string TableName = "dmLoaiRenLuyenChiTiet";
        /// <summary>
        /// Column linking a detail row to its parent type; it is a stored column here and also the
        /// id column of the combo table built in Load.
        /// </summary>
        private const string FieldID_loai_rl = "ID_loai_rl";
        /// <summary>
        /// Primary key column; its value, held in ValueID, is what Update and Delete use to address
        /// the row.
        /// </summary>
        private const string FieldID = "ID_loai_rl_ct";
        private const string FieldMa = "Ky_hieu_ct";
        private const string FieldTen = "Ten_loai_ct";
        private const string FieldOther = "Diem_ct";
        private const string HeadMa = "Ký hiệu";
        private const string HeadTen = "Tên loại RL";
        private const string HeadOther = "Điểm tối đa";
        private const string HeadCap = "Loại rèn luyện";

        private clsDanh_muc cls = new clsDanh_muc();

        /// <summary>
        /// Snapshot of one record: filled from the current grid row by CheckSelectedGridView or
        /// from the editors by GetValueFromUI, and pushed back into the editors by SetValueFromUI.
        /// </summary>
        private int ValueID_loai_rl = 0;
        private int ValueID = 0;
        private string ValueMa = "";
        private string ValueTen = "";
        private string ValueOther = "";
        private void txtOther_KeyPress(object sender, KeyPressEventArgs e)
        {
            // The key is discarded whenever the shared helper returns true; the minus sign is
            // passed to it along with the key.
            e.Handled = mdlCommon.HandleNumberKey(e.KeyChar, "-");
        }

        private void FormatDataGridView()
        {
            mdlCommon.SetUpDataGridView(DataGridViewDM);
            DataGridViewDM.AllowUserToOrderColumns = false;
            // Without the placeholder new row, every grid row has a matching record in the bound
            // DataView, which CheckSelectedGridView relies on when it indexes the view by grid row
            // index.
            DataGridViewDM.AllowUserToAddRows = false;
            //add ID
            System.Windows.Forms.DataGridViewTextBoxColumn dgrID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            // Name and DataPropertyName both equal the table column, so binding the DataView fills
            // the column; the key column is kept but hidden.
            dgrID.Name = FieldID;
            dgrID.DataPropertyName = FieldID;
            dgrID.HeaderText = "id";
            dgrID.Width = 10;
            dgrID.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            dgrID.HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter;
            dgrID.ReadOnly = false;
            dgrID.Visible = false;
            DataGridViewDM.Columns.Add(dgrID);

            //add Ma
            System.Windows.Forms.DataGridViewTextBoxColumn dgrMa = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dgrMa.Name = FieldMa;
            dgrMa.DataPropertyName = FieldMa;
            dgrMa.HeaderText = HeadMa;
            dgrMa.Width = 100;
            dgrMa.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            dgrMa.HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter;
            dgrMa.ReadOnly = false;
            DataGridViewDM.Columns.Add(dgrMa);

            //add Ten
            System.Windows.Forms.DataGridViewTextBoxColumn dgrTen = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dgrTen.Name = FieldTen;
            dgrTen.DataPropertyName = FieldTen;
            dgrTen.HeaderText = HeadTen;
            dgrTen.Width = 400;
            dgrTen.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft;
            dgrTen.HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter;
            dgrTen.ReadOnly = false;
            DataGridViewDM.Columns.Add(dgrTen);

            //add Other
            System.Windows.Forms.DataGridViewTextBoxColumn dgrOther = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dgrOther.Name = FieldOther;
            dgrOther.DataPropertyName = FieldOther;
            dgrOther.HeaderText = HeadOther;
            dgrOther.Width = 50;
            dgrOther.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft;
            dgrOther.HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter;
            dgrOther.ReadOnly = false;
            DataGridViewDM.Columns.Add(dgrOther);
        }

        private void SetValueFromUI()
        {
            if (!loaded) return;
            txtMa.Text = ValueMa;
            txtTen.Text = ValueTen;
            txtOther.Text = ValueOther;
            // Selects the combo item by parent id rather than by position, so the combo's values
            // are the ids from the table built in Load.
            cmbCap.SelectedValue = ValueID_loai_rl;
        }

        private void GetValueFromUI()
        {
            if (!loaded) return;
            // Overwrites the whole snapshot, including ValueMa, which Save's edit path compares
            // against, so that comparison has to happen before this call.
            ValueMa = txtMa.Text;
            ValueTen = txtTen.Text;
            ValueOther = txtOther.Text;
            ValueID_loai_rl = Conversions.ToInteger(cmbCap.SelectedValue);
        }

        private bool ValidForm()
        {
            bool valid = true;
            // Every check runs even after one fails, so all bad fields are marked at once; focus
            // ends on the last failing control in check order, e.g. a missing code plus no type
            // leaves focus on the combo.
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
            // For example "ABCDEF" (6 characters) is rejected here, even though the designer's
            // MaxLength of 10 lets it be typed.
            if (txtMa.Text.Length > 5)
            {
                ErrorProvider1.SetError(txtMa, "Mã quá dài, chỉ được nhập 5 ký tự!");
                txtMa.Focus();
                valid = false;
            }

            if (txtTen.Text.Length > 250)
            {
                ErrorProvider1.SetError(txtTen, "Tên quá dài, chỉ được nhập 250 ký tự!");
                txtTen.Focus();
                valid = false;
            }
            // An empty score passes; a non-empty one must be numeric, e.g. "7.5" passes and "7a"
            // is flagged.
            if (txtOther.Text.Length > 0 && Information.IsNumeric(txtOther.Text) == false)
            {
                ErrorProvider1.SetError(txtOther, "Phải nhập số!");
                txtOther.Focus();
                valid = false;
            }
            if (cmbCap.SelectedIndex < 0)
            {
                ErrorProvider1.SetError(cmbCap, "Phải chọn loại rèn luyện!");
                cmbCap.Focus();
                valid = false;
            }
            return valid;
        }

        private void VisibleCmd(bool status)
        {
            // true is browse mode (Add, Edit, Delete) and false is edit mode (Save, Cancel); in
            // the designer Save sits where Edit does and Cancel where Delete does, so each pair
            // swaps in place.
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
            txtOther.Enabled = status;
            cmbCap.Enabled = status;
        }

        private void ReloadDataGridView()
        {
            // Rebinding to a fresh load returns to browse mode; the closing SetValueFromUI refills
            // the editors from the stored snapshot, which is how Cancel undoes typed changes.
            DataGridViewDM.DataSource = cls.CatalogueLoad(TableName, "", "", "").DefaultView;
            VisibleCmd(true);
            EnableTextBox(false);
            DataGridViewDM.Enabled = true;
            SetValueFromUI();
        }

        private bool CheckSelectedGridView()
        {
            bool selected = false;
            try
            {
                // Any failure in here, such as there being no current row, is swallowed and
                // reported as not selected.
                var dv = (DataView)DataGridViewDM.DataSource;
                if (dv.Count == 0)
                    return false;
                // The grid is bound to this DataView, so the grid row index addresses the same
                // record in the view.
                int r = DataGridViewDM.CurrentRow.Index;
                // Prefixing "0" turns an empty value into 0 instead of failing: a stored 7 becomes
                // "07" and parses as 7, while a null field, whose text is empty, becomes "0".
                ValueID_loai_rl = Conversions.ToInteger("0" + dv[r][FieldID_loai_rl]);
                ValueID = Conversions.ToInteger(dv[r][FieldID]);
                ValueMa = dv[r][FieldMa].ToString();
                ValueTen = dv[r][FieldTen].ToString();
                ValueOther = dv[r][FieldOther].ToString();
                SetValueFromUI();
                selected = true;
            }
            catch (Exception)
            {
            }
            return selected;
        }

        private bool CheckExist(string Ma)
        {
            // Only the table, code column and code are passed, so the parent type plays no part in
            // the duplicate lookup.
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
            // Replaces the designer's label texts; the score label keeps its designer text.
            LabelMa.Text = HeadMa;
            LabelTen.Text = HeadTen;
            lblCap.Text = HeadCap;
        }

        private void frmESS_DM_Load(object sender, EventArgs e)
        {
            try
            {
                // The parent types are copied into a two-column table of id and name so the combo
                // gets just those columns, with the id column typed as int.
                var loai = cls.CatalogueLoad("dmLoaiRenLuyen", "", "", "");
                var table = new System.Data.DataTable();
                table.Columns.Add(FieldID_loai_rl, typeof(int));
                table.Columns.Add("Ten_loai");
                foreach (DataRow r in loai.Rows)
                {
                    DataRow row = table.NewRow();
                    row[FieldID_loai_rl] = r[FieldID_loai_rl];
                    row["Ten_loai"] = r["Ten_loai"];
                    table.Rows.Add(row);
                }
                mdlCommon.FillCombo(cmbCap, table);
                ShowCaption();
                // Columns must exist before the first bind; loaded is set last, so cursor events
                // raised during binding don't reach CheckSelectedGridView.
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

        private void frmESS_DM_Paint(object sender, PaintEventArgs e)
        {
            // Vertical gradient (90 degrees) between the two shared colors over the whole form;
            // the brush is disposed right after each fill.
            Brush brush = new LinearGradientBrush(new Rectangle(0, 0, this.Width, this.Height), mdlCommon.gBgColor1, mdlCommon.gBgColor2, 90.0F);
            e.Graphics.FillRectangle(brush, 0, 0, this.Width, this.Height);
            brush.Dispose();
        }

        private void cmdAdd_Click(object sender, EventArgs e)
        {
            try
            {
                EnableTextBox(true);
                VisibleCmd(false);
                // Locking the grid stops cursor moves from overwriting the editors through
                // CheckSelectedGridView while the user types.
                DataGridViewDM.Enabled = false;
                txtMa.Text = "";
                txtTen.Text = "";
                txtOther.Text = "";
                cmbCap.SelectedValue = -1;
                add = true;
            }
            catch (Exception)
            {
            }
        }

        private void cmdEdit_Click(object sender, EventArgs e)
        {
            try
            {
                // Loads ValueID and the old code from the current row; with no row selected, edit
                // mode is never entered.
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


        private void cmdXoa_ESSClick(object sender, EventArgs e)
        {
            try
            {
                // Delete runs only when a row is selected, using the key just read; the grid
                // reloads only when the helper reports success.
                if (CheckSelectedGridView())
                    if (cls.CatalogueDelete(TableName, FieldID, ValueID))
                        ReloadDataGridView();

            }
            catch (Exception ex)
            {
                mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter);
            }
        }
        private void cmdSave_Click(object sender, EventArgs e)
        {
            try
            {
                if (!ValidForm())
                    return;
                if (add)
                {
                    // The snapshot is taken first and the typed code checked; on a duplicate, add
                    // stays set and the form stays in edit mode for correction.
                    GetValueFromUI();
                    if (!CheckExist(ValueMa))
                    {
                        cls.CatalogueInsert(TableName, FieldID_loai_rl, ValueID_loai_rl.ToString(), FieldMa, ValueMa, FieldTen, ValueTen, FieldOther, ValueOther);
                        ReloadDataGridView();
                        add = false;
                    }
                }
                else if (edit)
                {
                    // ValueMa still holds the row's old code here, so the uniqueness check runs
                    // only when the code changed; GetValueFromUI must come after this comparison
                    // because it overwrites ValueMa.
                    if (!ValueMa.Equals(txtMa.Text))
                    {
                        if (!CheckExist(txtMa.Text))
                        {
                            GetValueFromUI();
                            // Key pair first, then field/value pairs, with the parent id last,
                            // unlike insert where it comes first.
                            cls.CatalogueUpdate(TableName, FieldID, ValueID.ToString(), FieldMa, ValueMa, FieldTen, ValueTen, FieldOther, ValueOther, FieldID_loai_rl, ValueID_loai_rl.ToString());
                            ReloadDataGridView();
                            edit = false;
                        }
                    }
                    else
                    {
                        GetValueFromUI();
                        cls.CatalogueUpdate(TableName, FieldID, ValueID.ToString(), FieldMa, ValueMa, FieldTen, ValueTen, FieldOther, ValueOther, FieldID_loai_rl, ValueID_loai_rl.ToString());
                        ReloadDataGridView();
                        edit = false;
                    }
                }
                // Shown only when the save went through: a duplicate code leaves add or edit set.
                if (!add && !edit)
                    mdlMsg.Thongbao("Bạn đã cập nhật thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter);
            }
            catch (Exception ex)
            {
                mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter);
            }
        }

        private void cmdCancel_Click(object sender, EventArgs e)
        {
            // Reloading restores browse mode and refills the editors from the snapshot before both
            // flags are cleared.
            ReloadDataGridView();
            edit = false;
            add = false;
        }
        private void cmdClose_Click(object sender, EventArgs e)
        {

            this.Close();
        }

        /// <summary>
        /// Moving the cursor in the grid refreshes the editors.
        /// </summary>
        private void DataGridViewDM_CurrentCellChanged(object sender, EventArgs e)
        {
            // The handler can fire while Load binds the grid; this guard keeps it out until
            // loading is done.
            if (!loaded)
                return;
            CheckSelectedGridView();
        }
    }
}
