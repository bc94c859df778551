' Maintains the outside staff records in SDH_CanBoNgoaiTruong through a grid and a panel of
' editors. Load fills the grid with a query that left-joins gender, title and degree names from
' the category database, and fills four lookup combos. Moving the grid focus copies that row into
' the editors. Add or Edit unlocks the editors and swaps the buttons, and Save uses the add and
' edit flags to choose between an insert and an update through the business layer. A completed
' save, Cancel, and a delete that removes rows all end in ReloadDataGridView, which re-runs the
' grid query and returns the form to browse mode.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid

Namespace ESSUtility
Public Class frmESS_DMDanhSachCanBoNgoaiTruong_SDH

#Region " Khai báo biến "
    ''' <summary>
    ''' Shared business object that runs every raw SQL read and the delete on this form; inserts and
    ''' updates instead go through a CanBoNgoaiTruong_Bussines created on each save.
    ''' </summary>
    Dim clsDanhMuc As New ESS.Bussines.DanhMuc_Bussines
    ''' <summary>
    ''' Set by Add, and cleared after an insert is sent or by Cancel. Save tests it before edit, so
    ''' if both flags were set the insert path would run.
    ''' </summary>
    Dim add As Boolean = False
    ''' <summary>
    ''' Set by Edit, and cleared after an update is sent or by Cancel. It stays set when the code
    ''' check fails, so Save can be pressed again.
    ''' </summary>
    Dim edit As Boolean = False
#End Region

    Private Sub frmESS_DMDanhSachCanBoNgoaiTruong_SDH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sSQl As String
        ' Convert(bit,0) adds a Chon column that is false on every row. The left joins keep staff
        ' whose gender, title or degree ID is null or unmatched, and leave the name columns null.
        ' ReloadDataGridView builds the same text, so the two must change together.
        sSQl = "select Convert(bit,0) Chon, a.*, b.Gioi_tinh , c.Ten_hoc_ham , d.Hoc_vi " & _
                "FROM SDH_CanBoNgoaiTruong a LEFT Join " & getDatabaseNameCategory() & ".dbo.dmGioiTinh b On a.ID_gioi_tinh =b.ID_gioi_tinh " & _
                "LEFT JOIN " & getDatabaseNameCategory() & ".dbo.dmHocHam c ON c.ID_hoc_ham = A.ID_hoc_ham " & _
                "LEFT JOIN " & getDatabaseNameCategory() & ".dbo.dmHocVi d ON d.id_hoc_vi = A.ID_hoc_vi"
        Dim dt As DataTable = clsDanhMuc.LoadDanhMuc(sSQl)
        grcDanhSach.DataSource = dt


        ' Dữ liệu cho combo giới tính
        Dim dtCombo As DataTable
        dtCombo = clsDanhMuc.LoadDanhMuc("SELECT ID_gioi_tinh, Gioi_tinh From  " & getDatabaseNameCategory() & ".dbo.dmGioiTinh")
        FillCombo(cmbID_gioi_tinh, dtCombo)

        ' Dữ liệu cho combo học hàm
        dtCombo = clsDanhMuc.LoadDanhMuc("SELECT ID_hoc_ham,Ten_hoc_ham From " & getDatabaseNameCategory() & ".dbo.dmHocHam")
        FillCombo(cmbID_hoc_ham, dtCombo)


        ' Dữ liệu cho combo học vị
        dtCombo = clsDanhMuc.LoadDanhMuc("SELECT ID_hoc_vi,Hoc_vi From " & getDatabaseNameCategory() & ".dbo.dmHocVi")
        FillCombo(cmbID_hoc_vi, dtCombo)

        ' The dmDonViBenhVien table is named without the category database prefix, so it resolves
        ' in the connection's current database.
        Dim dt1 As DataTable = clsDanhMuc.LoadDanhMuc("SELECT MaBenhVien,TenBenhVien From dmDonViBenhVien")
        FillCombo(cbbCoQuan, dt1)

        SetQuyenTruyCap(cmdSave, cmdAdd, cmdEdit, cmdDelete)

    End Sub

    ''' <summary>
    ''' Copies the newly focused row into the editors. Negative handles, which DevExpress uses for
    ''' non-data rows, are skipped, so the editors keep their previous values.
    ''' </summary>
    Private Sub grvDanhSach_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvDanhSach.FocusedRowChanged
        If e.FocusedRowHandle >= 0 Then
            txtMa_cb.Text = grvDanhSach.GetFocusedRowCellValue("Ma_cb").ToString()
            txtHo_ten.Text = grvDanhSach.GetFocusedRowCellValue("Ho_ten").ToString()
            'Ngày sinh
            If grvDanhSach.GetFocusedRowCellValue("Ngay_sinh").ToString() <> "" Then
                dtpNgay_sinh.Value = CDate(grvDanhSach.GetFocusedRowCellValue("Ngay_sinh"))
            Else
                dtpNgay_sinh.Value = Today
            End If
            cmbID_gioi_tinh.SelectedValue = grvDanhSach.GetFocusedRowCellValue("ID_gioi_tinh")

            ' When a lookup ID is null, the combo shows no selection, so no value of the previous
            ' row is saved with this one; -1 is set twice because a bound combo may go back to its
            ' first row on the first. Gender is assigned without this check.
            If grvDanhSach.GetFocusedRowCellValue("ID_hoc_ham").ToString() <> "" Then
                cmbID_hoc_ham.SelectedValue = grvDanhSach.GetFocusedRowCellValue("ID_hoc_ham")
            Else
                cmbID_hoc_ham.SelectedIndex = -1
                cmbID_hoc_ham.SelectedIndex = -1
            End If
            If grvDanhSach.GetFocusedRowCellValue("ID_hoc_vi").ToString() <> "" Then
                cmbID_hoc_vi.SelectedValue = grvDanhSach.GetFocusedRowCellValue("ID_hoc_vi")
            Else
                cmbID_hoc_vi.SelectedIndex = -1
                cmbID_hoc_vi.SelectedIndex = -1
            End If
            If grvDanhSach.GetFocusedRowCellValue("CQ_CongTac").ToString() <> "" Then
                cbbCoQuan.SelectedValue = grvDanhSach.GetFocusedRowCellValue("CQ_CongTac")
            Else
                cbbCoQuan.SelectedIndex = -1
                cbbCoQuan.SelectedIndex = -1
            End If

            ' Text columns are copied through ToString, so a null value shows as an empty box.
            txtSo_tai_khoan.Text = grvDanhSach.GetFocusedRowCellValue("So_tai_khoan").ToString()
            txtNgan_hang.Text = grvDanhSach.GetFocusedRowCellValue("Ngan_hang").ToString()
            txtMa_so_thue.Text = grvDanhSach.GetFocusedRowCellValue("Ma_so_thue").ToString()
            txtSDT.Text = grvDanhSach.GetFocusedRowCellValue("SDT").ToString()
            txtEmail.Text = grvDanhSach.GetFocusedRowCellValue("Email").ToString()
        End If
    End Sub

    ''' <summary>
    ''' Starts add mode without clearing the editors, so they still hold the focused row's values
    ''' until the user types over them. The code box is unlocked so that a new code can be entered.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            EnableTextBox(True)
            VisibleCmd(False)
            add = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Locks the code box again after EnableTextBox unlocked it. The code sent to the update is
    ''' therefore normally the focused row's code.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            EnableTextBox(True)
            VisibleCmd(False)
            txtMa_cb.Enabled = False
            edit = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused record by its code. The SQL runs through Execute_Insert, and the count
    ''' it returns decides whether the grid reloads.
    ''' </summary>
    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            Dim Ma_cb As String = grvDanhSach.GetFocusedDataRow()("Ma_cb").ToString()
            If Ma_cb.Trim() <> "" Then
                ' Single quotes are doubled so the code stays inside the SQL literal. The grid
                ' reloads only when a nonzero count comes back. With no focused row the lookup
                ' throws, and the Catch shows the error with nothing changed.
                If clsDanhMuc.Execute_Insert("DELETE SDH_CanBoNgoaiTruong WHERE Ma_cb = '" & Ma_cb.Replace("'", "''") & "'") <> 0 Then
                    ReloadDataGridView()
                End If
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            ' ValidForm marks every empty required box before it returns, so the user sees all
            ' problems at once.
            If Not ValidForm() Then
                Exit Sub
            End If
            If add = True Then
                'kiem tra xem da ton tai hay chua
                If Not CheckExist(txtMa_cb.Text) Then
                    Dim objBussines As New ESS.Bussines.CanBoNgoaiTruong_Bussines
                    Dim objCanBo As New ESS.Objects.ESSCanBoNgoaiTruong
                    objCanBo.Ma_cb = txtMa_cb.Text
                    objCanBo.Ho_ten = txtHo_ten.Text
                    objCanBo.Ngay_sinh = dtpNgay_sinh.Value
                    ' An unselected combo has a SelectedValue of Nothing. CInt turns that into 0
                    ' and CStr keeps it as Nothing, so missing lookups are sent as ID 0 and a null
                    ' CQ_CongTac.
                    objCanBo.ID_gioi_tinh = CInt(cmbID_gioi_tinh.SelectedValue)
                    objCanBo.CQ_CongTac = CStr(cbbCoQuan.SelectedValue)
                    objCanBo.ID_hoc_ham = CInt(cmbID_hoc_ham.SelectedValue)
                    objCanBo.ID_hoc_vi = CInt(cmbID_hoc_vi.SelectedValue)
                    objCanBo.So_tai_khoan = txtSo_tai_khoan.Text
                    objCanBo.Ngan_hang = txtNgan_hang.Text
                    objCanBo.Ma_so_thue = txtMa_so_thue.Text
                    objCanBo.SDT = txtSDT.Text
                    objCanBo.Email = txtEmail.Text
                    If objBussines.CanBoNgoaiTruong_Insert(objCanBo) <> 0 Then
                        Thongbao("Thêm mới thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                    End If
                    ' The grid reloads even when the insert reports zero rows; only the success
                    ' message depends on the count. The button lines after this repeat what
                    ' ReloadDataGridView already set.
                    ReloadDataGridView()
                    cmdAdd.Visible = True
                    cmdEdit.Visible = True
                    cmdSave.Visible = False
                    add = False
                End If
            ElseIf edit = True Then
                ' The original code is taken from the focused grid row, not from the editor, so
                ' the two can be compared to detect a changed code.
                Dim _id As String = grvDanhSach.GetFocusedRowCellValue("Ma_cb").ToString()
                If _id <> "" Then
                    ' A changed code must not clash with any existing code. The object built below
                    ' carries only the new code.
                    If _id <> txtMa_cb.Text Then

                        If Not CheckExist(txtMa_cb.Text) Then

                            Dim objBussines As New ESS.Bussines.CanBoNgoaiTruong_Bussines
                            Dim objCanBo As New ESS.Objects.ESSCanBoNgoaiTruong
                            objCanBo.Ma_cb = txtMa_cb.Text
                            objCanBo.Ho_ten = txtHo_ten.Text
                            objCanBo.Ngay_sinh = dtpNgay_sinh.Value
                            objCanBo.ID_gioi_tinh = CInt(cmbID_gioi_tinh.SelectedValue)
                            objCanBo.CQ_CongTac = CStr(cbbCoQuan.SelectedValue)
                            objCanBo.ID_hoc_ham = CInt(cmbID_hoc_ham.SelectedValue)
                            objCanBo.ID_hoc_vi = CInt(cmbID_hoc_vi.SelectedValue)
                            objCanBo.So_tai_khoan = txtSo_tai_khoan.Text
                            objCanBo.Ngan_hang = txtNgan_hang.Text
                            objCanBo.Ma_so_thue = txtMa_so_thue.Text
                            objCanBo.SDT = txtSDT.Text
                            objCanBo.Email = txtEmail.Text
                            If objBussines.CanBoNgoaiTruong_Update(objCanBo) <> 0 Then
                                Thongbao("Cập nhật thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                            End If
                            ReloadDataGridView()
                            edit = False
                        End If
                    Else
                        ' The code matches the focused row, so no existence check is needed,
                        ' because the record being updated is the one that holds that code.
                        Dim objBussines As New ESS.Bussines.CanBoNgoaiTruong_Bussines
                        Dim objCanBo As New ESS.Objects.ESSCanBoNgoaiTruong
                        objCanBo.Ma_cb = txtMa_cb.Text
                        objCanBo.Ho_ten = txtHo_ten.Text
                        objCanBo.Ngay_sinh = dtpNgay_sinh.Value
                        objCanBo.ID_gioi_tinh = CInt(cmbID_gioi_tinh.SelectedValue)
                        objCanBo.CQ_CongTac = CStr(cbbCoQuan.SelectedValue)
                        objCanBo.ID_hoc_ham = CInt(cmbID_hoc_ham.SelectedValue)
                        objCanBo.ID_hoc_vi = CInt(cmbID_hoc_vi.SelectedValue)
                        objCanBo.So_tai_khoan = txtSo_tai_khoan.Text
                        objCanBo.Ngan_hang = txtNgan_hang.Text
                        objCanBo.Ma_so_thue = txtMa_so_thue.Text
                        objCanBo.SDT = txtSDT.Text
                        objCanBo.Email = txtEmail.Text
                        If objBussines.CanBoNgoaiTruong_Update(objCanBo) <> 0 Then
                            Thongbao("Cập nhật thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                        End If
                        ReloadDataGridView()
                        edit = False
                    End If
                Else
                    Thongbao("Vui lòng chọn dòng cần chỉnh sửa", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                End If

            End If

        Catch ex As Exception
            ' Any failure lands here, including a cast error from a combo value. The add and edit
            ' flags and the open editors are left as they were.
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Both checks always run, and each failing box gets an error icon and the focus. When both
    ''' boxes are empty, focus ends on the name box and the result is False.
    ''' </summary>
    Private Function ValidForm() As Boolean
        ValidForm = True
        ErrorProvider1.Clear()

        If txtMa_cb.Text = "" Then
            ErrorProvider1.SetError(txtMa_cb, "Bạn phải nhập dữ liệu!")
            txtMa_cb.Focus()
            ValidForm = False
        End If

        If txtHo_ten.Text = "" Then
            ErrorProvider1.SetError(txtHo_ten, "Bạn phải nhập dữ liệu!")
            txtHo_ten.Focus()
            ValidForm = False
        End If
    End Function
    ''' <summary>
    ''' Returns True when the code already exists in SDH_CanBoNgoaiTruong or in PLAN_GiaoVien, which
    ''' keeps codes unique across both tables. Or does not short-circuit, so both lookups always
    ''' run. The four quote characters put one quote mark on each side of the code in the message.
    ''' </summary>
    Private Function CheckExist(ByVal Ma As String) As Boolean
        Dim cls As New clsDanh_muc
        If cls.CheckExist_Ma("SDH_CanBoNgoaiTruong", "Ma_cb", Ma) Or cls.CheckExist_Ma("PLAN_GiaoVien", "Ma_cb", Ma) Then
            Thongbao("""" & Ma & """ đã tồn tại!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Discards the edits by reloading from the database, which also restores browse mode. The
    ''' flags must be cleared here because ReloadDataGridView leaves them alone.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        ReloadDataGridView()
        edit = False
        add = False
    End Sub
    ''' <summary>
    ''' Replaces the DataSource with a fresh query result, then resets the buttons and editors to
    ''' browse mode. It does not change the add and edit flags.
    ''' </summary>
    Private Sub ReloadDataGridView()
        Dim sSQl As String
        sSQl = "select Convert(bit,0) Chon, a.*, b.Gioi_tinh , c.Ten_hoc_ham , d.Hoc_vi " & _
                "FROM SDH_CanBoNgoaiTruong a LEFT Join " & getDatabaseNameCategory() & ".dbo.dmGioiTinh b On a.ID_gioi_tinh =b.ID_gioi_tinh " & _
                "LEFT JOIN " & getDatabaseNameCategory() & ".dbo.dmHocHam c ON c.ID_hoc_ham = A.ID_hoc_ham " & _
                "LEFT JOIN " & getDatabaseNameCategory() & ".dbo.dmHocVi d ON d.id_hoc_vi = A.ID_hoc_vi"
        Dim dt As DataTable = clsDanhMuc.LoadDanhMuc(sSQl)
        grcDanhSach.DataSource = dt
        VisibleCmd(True)
        EnableTextBox(False)
        cmdAdd.Visible = True
        cmdEdit.Visible = True
        cmdSave.Visible = False
        txtMa_cb.Enabled = False
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' True gives browse mode, with Add, Edit and Delete shown. False gives editing mode, with Save
    ''' and Cancel shown. The two groups are always set to opposite states.
    ''' </summary>
    Private Sub VisibleCmd(ByVal status As Boolean)
        cmdAdd.Visible = status
        cmdEdit.Visible = status
        cmdDelete.Visible = status
        cmdSave.Visible = Not status
        cmdCancel.Visible = Not status
    End Sub
    ''' <summary>
    ''' Locks or unlocks all twelve editors together. This method does not touch the grid.
    ''' </summary>
    Private Sub EnableTextBox(ByVal status As Boolean)
        txtMa_cb.Enabled = status
        txtHo_ten.Enabled = status
        cmbID_gioi_tinh.Enabled = status
        dtpNgay_sinh.Enabled = status
        cmbID_hoc_ham.Enabled = status
        cmbID_hoc_vi.Enabled = status
        cbbCoQuan.Enabled = status
        txtSo_tai_khoan.Enabled = status
        txtNgan_hang.Enabled = status
        txtMa_so_thue.Enabled = status
        txtSDT.Enabled = status
        txtEmail.Enabled = status
    End Sub
End Class
End Namespace
