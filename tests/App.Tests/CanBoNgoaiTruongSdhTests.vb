Imports ESSConnect
Imports ESSUtility

''' <summary>
''' Exercises the postgraduate external-staff list screen against a fresh database built per test by
''' the constructor.
''' </summary>
Public Class CanBoNgoaiTruongSdhTests
    Public Sub New()
        NewDatabase()
    End Sub

    ''' <summary>
    ''' The list control holds a single DataGridView, and Single throws if there are none or
    ''' several.
    ''' </summary>
    Private Shared Function Grid(screen As frmESS_DMDanhSachCanBoNgoaiTruong_SDH) As DataGridView
        Return screen.grcDanhSach.Controls.OfType(Of DataGridView).Single()
    End Function

    Private Shared Sub Add(screen As frmESS_DMDanhSachCanBoNgoaiTruong_SDH, code As String, name As String)
        Click(screen.cmdAdd)
        screen.txtMa_cb.Text = code
        screen.txtHo_ten.Text = name
        Click(screen.cmdSave)
    End Sub

    Private Shared Function Staff() As String()
        Return Connect.SelectTable("SELECT Ma_cb, Ho_ten, ID_gioi_tinh, ID_hoc_ham, ID_hoc_vi, CQ_CongTac, Email FROM SDH_CanBoNgoaiTruong ORDER BY Ma_cb").Rows.
            Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    <Fact>
    Public Sub ListAddEditDelete()
        Connect.Execute("INSERT INTO dmDonViBenhVien (MaBenhVien, TenBenhVien) VALUES ('BV01', N'Bạch Mai')")
        Using screen = Show(New frmESS_DMDanhSachCanBoNgoaiTruong_SDH)
            Assert.Equal({"Nam", "Nữ"}, screen.cmbID_gioi_tinh.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Gioi_tinh"))))
            Click(screen.cmdAdd)
            screen.txtMa_cb.Text = "CB01"
            screen.txtHo_ten.Text = "Nguyễn Văn A"
            screen.dtpNgay_sinh.Value = #1970-05-01#
            screen.cmbID_gioi_tinh.SelectedValue = 2
            screen.cmbID_hoc_ham.SelectedValue = 1
            screen.cmbID_hoc_vi.SelectedValue = 1
            screen.cbbCoQuan.SelectedValue = "BV01"
            screen.txtEmail.Text = "a@example.org"
            Click(screen.cmdSave)
            Assert.Equal({"Thêm mới thành công"}, Messages)
            Add(screen, "CB02", "Trần Thị B")
            Assert.Equal({"CB01|Nguyễn Văn A|2|1|1|BV01|a@example.org", "CB02|Trần Thị B|2|1|1|BV01|a@example.org"}, Staff())

            Dim row = Grid(screen).Rows(0)
            ' Cells are matched by DataPropertyName, so the check does not depend on column order.
            ' Rank and degree ids 1 display as "Giáo sư" and "Tiến sĩ".
            Assert.Equal({"CB01", "Nguyễn Văn A", "Nữ", "Giáo sư", "Tiến sĩ", "BV01"},
                         {"Ma_cb", "Ho_ten", "Gioi_tinh", "Ten_hoc_ham", "Hoc_vi", "CQ_CongTac"}.Select(Function(f) $"{row.Cells.Cast(Of DataGridViewCell).Single(Function(c) c.OwningColumn.DataPropertyName = f).Value}"))

            ' Moving the current cell loads that row into the fields. Going to CB02 and back
            ' proves the fields of CB01 are reloaded from the row.
            Grid(screen).CurrentCell = Grid(screen).Rows(1).Cells(1)
            Assert.Equal("Trần Thị B", screen.txtHo_ten.Text)
            Grid(screen).CurrentCell = Grid(screen).Rows(0).Cells(1)
            Assert.Equal({"CB01", "Nguyễn Văn A", "a@example.org", "2"}, {screen.txtMa_cb.Text, screen.txtHo_ten.Text, screen.txtEmail.Text, CStr(screen.cmbID_gioi_tinh.SelectedValue)})
            ' Only the date part is compared, since the picker's Value can carry a time.
            Assert.Equal(#1970-05-01#, screen.dtpNgay_sinh.Value.Date)

            Click(screen.cmdEdit)
            screen.txtHo_ten.Text = "Nguyễn Văn An"
            screen.cmbID_hoc_vi.SelectedValue = 2
            Click(screen.cmdSave)
            Assert.Equal({"Cập nhật thành công"}, Messages)
            Assert.Equal({"CB01|Nguyễn Văn An|2|1|2|BV01|a@example.org", "CB02|Trần Thị B|2|1|1|BV01|a@example.org"}, Staff())

            Grid(screen).CurrentCell = Grid(screen).Rows(1).Cells(1)
            Click(screen.cmdDelete)
            Assert.Equal({"CB01|Nguyễn Văn An|2|1|2|BV01|a@example.org"}, Staff())
            Assert.Equal(1, Grid(screen).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RowWithoutLookupsOrBirthDateKeepsNoneOfThePreviousRowsAndAFailedSaveIsReported()
        Connect.Execute("INSERT INTO dmDonViBenhVien (MaBenhVien, TenBenhVien) VALUES ('BV01', N'Bạch Mai')")
        ' CB02 has NULL birth date, ranks and office, and is shown right after CB01 has filled
        ' every control.
        Connect.Execute("INSERT INTO SDH_CanBoNgoaiTruong (Ma_cb, Ho_ten, Ngay_sinh, ID_gioi_tinh, CQ_CongTac, ID_hoc_ham, ID_hoc_vi) " &
                        "VALUES ('CB01', N'Nguyễn Văn A', '1970-05-01', 1, 'BV01', 2, 2), ('CB02', N'Trần Thị B', NULL, 2, NULL, NULL, NULL)")
        Using screen = Show(New frmESS_DMDanhSachCanBoNgoaiTruong_SDH)
            Grid(screen).CurrentCell = Grid(screen).Rows(1).Cells(1)
            Grid(screen).CurrentCell = Grid(screen).Rows(0).Cells(1)
            Grid(screen).CurrentCell = Grid(screen).Rows(1).Cells(1)
            ' SelectedIndex -1 shows that the NULL lookups clear the combos instead of keeping
            ' CB01's choices.
            Assert.Equal({-1, -1, -1}, {screen.cmbID_hoc_ham.SelectedIndex, screen.cmbID_hoc_vi.SelectedIndex, screen.cbbCoQuan.SelectedIndex})
            Assert.NotEqual(#1970-05-01#, screen.dtpNgay_sinh.Value.Date)

            Click(screen.cmdEdit)
            Click(screen.cmdSave)
            ' Saving CB02 unchanged writes 0 for both NULL ranks but leaves office and email
            ' empty. CB01 keeps its seeded values.
            Assert.Equal({"CB01|Nguyễn Văn A|1|2|2|BV01|", "CB02|Trần Thị B|2|0|0||"}, Staff())

            ' Dropping the table makes the next save fail. Exactly one box reports it, and cmdSave
            ' stays visible, so the screen is still in edit mode.
            Connect.Execute("DROP TABLE SDH_CanBoNgoaiTruong")
            Click(screen.cmdEdit)
            Click(screen.cmdSave)
            Assert.Single(Messages)
            Assert.True(screen.cmdSave.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AddRefusesACodeUsedByStaffInEitherTable()
        ' A code held by school staff in PLAN_GiaoVien also counts as taken.
        Connect.Execute("INSERT INTO PLAN_GiaoVien (Ma_cb) VALUES ('GV01')")
        Using screen = Show(New frmESS_DMDanhSachCanBoNgoaiTruong_SDH)
            Add(screen, "GV01", "Giáo viên trường")
            Assert.Equal({"""GV01"" đã tồn tại!"}, Messages)
            Add(screen, "CB01", "Nguyễn Văn A")
            Click(screen.cmdCancel)
            Add(screen, "CB01", "Người khác")
            Assert.Equal({"""CB01"" đã tồn tại!"}, Messages)
            ' The first CB01 save got gender 1, ranks 1 and no office or email.
            Assert.Equal({"CB01|Nguyễn Văn A|1|1|1||"}, Staff())
        End Using
    End Sub

    <Fact>
    Public Sub AccessRightSwitchesOffTheChangeButtons()
        ' This is a global read by the screen. Finally restores it even when an assertion fails,
        ' and tests never run in parallel.
        gQuyenCapNhat = False
        Try
            Using screen = Show(New frmESS_DMDanhSachCanBoNgoaiTruong_SDH)
                Assert.All({screen.cmdSave, screen.cmdAdd, screen.cmdEdit, screen.cmdDelete}, Sub(b) Assert.False(b.Enabled))
                Click(screen.cmdAdd)
                ' PerformClick on a disabled button raises no Click, so add mode never unlocks the
                ' code field.
                Assert.False(screen.txtMa_cb.Enabled)
            End Using
        Finally
            gQuyenCapNhat = True
        End Try
        ' A new screen reads the restored right when it loads.
        Using screen = Show(New frmESS_DMDanhSachCanBoNgoaiTruong_SDH)
            Assert.True(screen.cmdAdd.Enabled)
        End Using
    End Sub
End Class
