' Maintains the dmDonViBenhVien table of hospital codes and names through a grid and two text
' boxes. LoadGridData reloads every row and clears the inputs after each successful change. Add
' and Edit each switch the form into an entry mode: the inputs are enabled, the matching save
' button replaces its trigger, and the other actions are disabled until the save succeeds. Edit
' must run before Save edit, since it records the original code in MaBVDangSua. SQL is built by
' concatenation with single quotes doubled, and any exception is turned into a Thongbao message,
' leaving the form in its current mode.
Imports ESSConnect
Namespace ESSUtility
Public Class frmESS_DMBenhVienCoSo
    ' The code of the row that Edit opened; Save edit finds the row by it.
    Private MaBVDangSua As String = ""

    ''' <summary>
    ''' Only the two inputs are toggled; callers manage the buttons themselves.
    ''' </summary>
    Private Sub SetEnable(ByVal status As Boolean)
        txtMaBV.Enabled = status
        txtTenBV.Enabled = status
    End Sub

    Private Sub frmESS_DMBenhVienCoSo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The inputs start locked, so nothing can be typed until Add or Edit is chosen.
        SetEnable(False)
        LoadGridData()
    End Sub

    Private Sub LoadGridData()
        ' Chon is a constant false bit column placed before the table's own columns, and the rows
        ' come back ordered by id.
        Dim strSql As String = "SELECT cast(0 as bit) as Chon,* FROM dmDonViBenhVien order by id"
        Dim dtDSBenhVien As DataTable = Connect.SelectTable(strSql)
        grcDMBenhVien.DataSource = dtDSBenhVien
        ' Because these lines clear the inputs, every successful save or delete also empties them.
        txtMaBV.Text = ""
        txtTenBV.Text = ""
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Swapping Add for Save add and disabling the other actions keeps only one pending
        ' operation at a time.
        btnAdd.Visible = False
        btnSaveAdd.Visible = True
        btnSaveEdit.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        SetEnable(True)
    End Sub

    Private Sub btnSaveAdd_Click(sender As Object, e As EventArgs) Handles btnSaveAdd.Click
        Try
            ' Blank values are rejected before any SQL runs, and the inputs stay enabled so the
            ' user can correct them.
            If txtMaBV.Text.Trim() = "" Then
                Thongbao("Chưa nhập mã bệnh viện!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            If txtTenBV.Text.Trim() = "" Then
                Thongbao("Chưa nhập tên bệnh viện!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            ' With no column list, the values fill the table's columns in order, code then name. A
            ' name such as O'Hara becomes N'O''Hara', and the N prefix keeps Vietnamese text as
            ' Unicode.
            Dim strSql = "Insert into dmDonViBenhVien values(N'" & txtMaBV.Text.Trim().Replace("'", "''") & "' , N'" & txtTenBV.Text.Trim().Replace("'", "''") & "')"
            ' If the insert throws, the catch shows a message, and the form stays in add mode with
            ' the typed values kept.
            Connect.Execute(strSql)
            Thongbao("Thêm mới thành công!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            btnAdd.Visible = True
            btnSaveAdd.Visible = False
            SetEnable(False)
            btnSaveEdit.Enabled = True
            btnEdit.Enabled = True
            btnDelete.Enabled = True
            LoadGridData()
        Catch ex As Exception
            Thongbao("Thêm mới thất bại, vui lòng kiểm tra lại mã bệnh viện!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub btnSaveEdit_Click(sender As Object, e As EventArgs) Handles btnSaveEdit.Click
        Try
            If txtMaBV.Text.Trim() = "" Then
                Thongbao("Chưa nhập mã bệnh viện!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            If txtTenBV.Text.Trim() = "" Then
                Thongbao("Chưa nhập tên bệnh viện!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            ' The row is matched by the code it had when Edit was clicked, so the code itself may change.
            Dim strSql = "Update dmDonViBenhVien set mabenhvien = N'" & txtMaBV.Text.Trim().Replace("'", "''") & "' , tenbenhvien =  N'" & txtTenBV.Text.Trim().Replace("'", "''") &
                         "' where mabenhvien = N'" & MaBVDangSua.Replace("'", "''") & "'"
            Connect.Execute(strSql)
            Thongbao("Sửa thành công!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            btnEdit.Visible = True
            btnSaveEdit.Visible = False
            SetEnable(False)
            btnAdd.Enabled = True
            btnSaveAdd.Enabled = True
            btnDelete.Enabled = True
            LoadGridData()
        Catch ex As Exception
            Thongbao("Sửa thất bại, vui lòng kiểm tra lại mã bệnh viện!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' If no row is focused, the form stays in browse mode.
        If grvDMBenhVien.GetFocusedDataRow() Is Nothing Then Exit Sub
        btnEdit.Visible = False
        btnSaveEdit.Visible = True
        SetEnable(True)
        btnAdd.Enabled = False
        btnSaveAdd.Enabled = False
        btnDelete.Enabled = False
        txtMaBV.Text = grvDMBenhVien.GetFocusedDataRow()("MaBenhVien")
        txtTenBV.Text = grvDMBenhVien.GetFocusedDataRow()("TenBenhVien")
        ' The trimmed code is kept as the key for the later update.
        MaBVDangSua = txtMaBV.Text.Trim()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' If no row is focused, GetFocusedDataRow returns Nothing, the lookup throws, and the
            ' catch reports failure without running any SQL. The delete runs at once, with no
            ' confirmation step.
            Dim strSql = "Delete dmDonViBenhVien where mabenhvien = N'" & grvDMBenhVien.GetFocusedDataRow()("MaBenhVien").ToString.Trim().Replace("'", "''") & "'"
            Connect.Execute(strSql)
            Thongbao("Xóa thành công!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            btnEdit.Visible = True
            btnSaveEdit.Visible = False
            SetEnable(False)
            LoadGridData()
        Catch ex As Exception
            Thongbao("Xóa thất bại, vui lòng chọn lại!", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Closing discards any unsaved entry mode.
        Me.Close()
    End Sub

End Class
End Namespace
