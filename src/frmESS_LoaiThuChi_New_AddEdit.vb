' Edits one row of the dmLoaiThuChi table in a dialog. ShowDialog stores the row to edit (or
' Nothing for a new one), the Load handler copies its columns into the controls, and cmdLuu_Click
' validates the fields and then runs an INSERT or an UPDATE built from them. The stored row,
' mdataRow, is the only shared state and decides between insert and update, so an existing row is
' edited only when it is passed in through ShowDialog(dr).
Imports ESSConnect.Connect


Namespace ESSUtility
Public Class frmESS_LoaiThuChi_New_AddEdit

    ''' <summary>
    ''' Row being edited; Nothing means a new record is being added.
    ''' </summary>
    Dim mdataRow As DataRow

    Public Overloads Sub ShowDialog(dr As DataRow)
        ' This is set before the base call because the Load handler, which reads it, runs while
        ' the form opens.
        mdataRow = dr
        MyBase.ShowDialog()
    End Sub

    Private Sub frmESS_LoaiThuChi_New_AddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not mdataRow Is Nothing Then
            txtMa_thu_chi.Text = mdataRow("Ma_thu_chi").ToString
            txtTen_thu_chi.Text = mdataRow("Ten_thu_chi").ToString
            optKhoan_thu.Checked = CBool(mdataRow("Thu_chi"))
            ' The two type options are exclusive, so Thu_chi = 1 checks optKhoan_thu and 0 checks
            ' optKhoan_chi.
            optKhoan_chi.Checked = Not CBool(mdataRow("Thu_chi"))
            optTien_dien.Checked = CBool(mdataRow("KTX_dien"))
            optTien_nuoc.Checked = CBool(mdataRow("KTX_nuoc"))
            optTien_phong.Checked = CBool(mdataRow("KTX_phong"))
        End If
    End Sub

    Private Sub cmdLuu_Click(sender As Object, e As EventArgs) Handles cmdLuu.Click
        Try
            If CheckValidate() Then
                If mdataRow Is Nothing Then 'new
                    Dim SQL As String
                    ' Single quotes typed in the text boxes are doubled so the text stays inside
                    ' the N'...' literals; each checked option becomes 1 and each unchecked one
                    ' becomes 0.
                    SQL = "INSERT INTO dmLoaiThuChi (Ma_thu_chi, Ten_thu_chi, Thu_chi, KTX_dien, KTX_nuoc, KTX_phong) VALUES " & vbCrLf &
                    String.Format("(N'{0}',N'{1}',{2},{3},{4},{5})", _
                                  txtMa_thu_chi.Text.Replace("'", "''"), _
                                  txtTen_thu_chi.Text.Replace("'", "''"), _
                                  IIf(optKhoan_thu.Checked, 1, 0), _
                                  IIf(optTien_dien.Checked, 1, 0), _
                                  IIf(optTien_nuoc.Checked, 1, 0), _
                                  IIf(optTien_phong.Checked, 1, 0))
                    ESSConnect.Connect.Execute(SQL)
                    ' Tag is set only after Execute returns, so closing with cmdThoat or after an
                    ' exception leaves it unchanged, and the dialog stays open when an error is
                    ' shown.
                    Tag = True
                    mdlMsg.Thongbao("Thêm mới loại thu chi thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                    Me.Close()
                Else 'update
                    Dim SQL As String
                    ' The row is found by the ID_thu_chi of the original DataRow, so Ma_thu_chi
                    ' itself may be changed.
                    SQL = String.Format("UPDATE dmLoaiThuChi SET Ma_thu_chi = N'{0}', Ten_thu_chi = N'{1}', Thu_chi = {2}, KTX_dien = {3}, KTX_nuoc = {4}, KTX_phong = {5} WHERE ID_thu_chi = {6}", _
                    txtMa_thu_chi.Text.Replace("'", "''"), _
                    txtTen_thu_chi.Text.Replace("'", "''"), _
                    IIf(optKhoan_thu.Checked, 1, 0), _
                    IIf(optTien_dien.Checked, 1, 0), _
                    IIf(optTien_nuoc.Checked, 1, 0), _
                    IIf(optTien_phong.Checked, 1, 0), _
                    mdataRow("ID_thu_chi"))
                    ESSConnect.Connect.Execute(SQL)
                    Tag = True
                    mdlMsg.Thongbao("Cập nhật loại thu chi thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Any failure in validation or Execute only shows its message.
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Function CheckValidate() As Boolean
        Dim ctrlFocus As Control = Nothing
        ' Marks from an earlier attempt are cleared before checking again.
        ErrorProvider1?.Dispose()
        If txtMa_thu_chi.Text.Trim = "" Then
            Call SetErrPro(txtMa_thu_chi, ErrorProvider1, "Bạn phải nhập mã thu chi!", ErrorIconAlignment.MiddleLeft)
            ' Both fields are always checked and marked, but focus goes to the first empty one;
            ' with both blank, focus lands on txtMa_thu_chi.
            If ctrlFocus Is Nothing Then ctrlFocus = txtMa_thu_chi
        End If
        If txtTen_thu_chi.Text.Trim = "" Then
            Call SetErrPro(txtTen_thu_chi, ErrorProvider1, "Bạn phải nhập tên loại thu chi!", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = txtTen_thu_chi
        End If
        If Not ctrlFocus Is Nothing Then
            Call Beep()
            mdlMsg.Thongbao("Hãy thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            ctrlFocus.Focus()
            ' Returning False keeps cmdLuu_Click from touching the database.
            Return False
        End If
        Return True
    End Function

    Private Sub cmdThoat_Click(sender As Object, e As EventArgs) Handles cmdThoat.Click
        Me.Close()
    End Sub
End Class
End Namespace
