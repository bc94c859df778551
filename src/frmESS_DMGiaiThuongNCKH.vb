' Maintains a catalogue table of research awards, each with a name and a score, shown in a grid
' that is loaded and written through cls. The Add and Edit buttons set the add or edit flag and
' switch the form into entry mode. Save reads that flag, validates the text boxes, copies them
' into the Value fields and inserts or updates a row. Every successful write and every cancel
' rebinds the grid and returns the form to browse mode. Selecting a row copies it into the Value
' fields and text boxes, and Edit and Delete take ValueID from there.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Namespace ESSUtility
Public Class frmESS_DMGiaiThuongNCKH

    ''' <summary>
    ''' DataPropertyName binds each grid column to the data column with the same name, so these
    ''' field names must match the columns that CatalogueLoad returns.
    ''' </summary>
    Const Header = "GIẢI THƯỞNG NCKH"
    Const TableName As String = "dmGiaiThuongNCKH" ' Table Name
    Const FieldID As String = "ID_giai_thuong"
    Const FieldTen As String = "Giai_thuong"
    Const HeadTen As String = "Giải thưởng"
    Const FieldDiem As String = "Diem_thuong"
    Const HeadDiem As String = "Điểm thưởng"

    Dim cls As New clsDanh_muc()

    ''' <summary>
    ''' add and edit choose which write Save performs. loaded turns on row tracking only after Load
    ''' has finished.
    ''' </summary>
    Dim add As Boolean = False, edit As Boolean = False, loaded As Boolean = False

    ''' <summary>
    ''' ValueID is set only from the current grid row, so an update or delete targets the row that
    ''' was last selected.
    ''' </summary>
    Dim ValueID As Integer = 0
    Dim ValueTen As String = ""
    Dim ValueDiem As Double = 0


    ''' <summary>
    ''' Columns are named after their fields so CheckSelectedGridView can read cells by name. The ID
    ''' column is hidden but still present, so its value can be read.
    ''' </summary>
    Private Sub FormatDataGridView()
        SetUpDataGridView(DataGridViewDM)
        DataGridViewDM.AllowUserToOrderColumns = False
        DataGridViewDM.AllowUserToAddRows = False

        Dim dgTextboxColumn As DataGridViewTextBoxColumn
        dgTextboxColumn = New DataGridViewTextBoxColumn
        With dgTextboxColumn
            .Name = FieldID
            .DataPropertyName = FieldID
            .HeaderText = "id"
            .Width = 10
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter
            .ReadOnly = False
            .Visible = False
        End With
        DataGridViewDM.Columns.Add(dgTextboxColumn)

        dgTextboxColumn = New DataGridViewTextBoxColumn
        With dgTextboxColumn
            .Name = FieldTen
            .DataPropertyName = FieldTen
            .HeaderText = HeadTen
            .Width = 100
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter
            .ReadOnly = False
        End With
        DataGridViewDM.Columns.Add(dgTextboxColumn)

        dgTextboxColumn = New DataGridViewTextBoxColumn
        With dgTextboxColumn
            .Name = FieldDiem
            .DataPropertyName = FieldDiem
            .HeaderText = HeadDiem
            .Width = 400
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter
            .ReadOnly = False
        End With
        DataGridViewDM.Columns.Add(dgTextboxColumn)

    End Sub

    ''' <summary>
    ''' After a reload, the boxes show whatever the Value fields last held: the saved values after
    ''' Save, or the last selected row after Cancel.
    ''' </summary>
    Private Sub SetValueFromUI()
        txtDiem.Text = ValueDiem
        txtTen.Text = ValueTen
    End Sub

    Private Sub GetValueFromUI()
        ' The score text is converted to Double here, so ValidForm's IsNumeric check must run
        ' first. Otherwise a non-numeric score throws and the caller's Catch shows the error instead
        ' of saving.
        ValueDiem = txtDiem.Text
        ValueTen = txtTen.Text
    End Sub

    ''' <summary>
    ''' All three checks run instead of stopping at the first failure, so each bad box gets its own
    ''' error. With an empty name and a score of "abc", both boxes are flagged and focus ends on
    ''' txtDiem.
    ''' </summary>
    Private Function ValidForm() As Boolean
        ValidForm = True
        ErrorProvider1.Clear()
        If txtTen.Text = "" Then
            ErrorProvider1.SetError(txtTen, "Bạn phải nhập tên!")
            txtTen.Focus()
            ValidForm = False
        End If

        If Not IsNumeric(txtDiem.Text) Then
            ErrorProvider1.SetError(txtDiem, "Bạn phải nhập điểm !")
            txtDiem.Focus()
            ValidForm = False
        End If

        'check length
        If txtTen.Text.Length > 50 Then
            ErrorProvider1.SetError(txtTen, "Tên quá dài, chỉ được nhập 50 ký tự!")
            txtTen.Focus()
            ValidForm = False
        End If
    End Function

    ''' <summary>
    ''' True means browse mode, with Add, Edit and Delete shown. False means entry mode, with only
    ''' Save and Cancel shown.
    ''' </summary>
    Private Sub VisibleCmd(ByVal status As Boolean)
        cmdAdd.Visible = status
        cmdEdit.Visible = status
        cmdDelete.Visible = status
        cmdSave.Visible = Not status
        cmdCancel.Visible = Not status
    End Sub

    Private Sub EnableTextBox(ByVal status As Boolean)
        txtDiem.Enabled = status
        txtTen.Enabled = status
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a freshly loaded table and resets the buttons, text boxes and grid to
    ''' browse mode.
    ''' </summary>
    Private Sub ReloadDataGridView()
        DataGridViewDM.DataSource = cls.CatalogueLoad(TableName, "", "", "").DefaultView

        VisibleCmd(True)
        EnableTextBox(False)
        DataGridViewDM.Enabled = True
        SetValueFromUI()
    End Sub

    ''' <summary>
    ''' Returns False, after showing a message, when no row is current. Callers stop in that case.
    ''' </summary>
    Private Function CheckSelectedGridView() As Boolean
        Dim row As DataGridViewRow
        row = DataGridViewDM.CurrentRow

        If Not IsNothing(row) Then
            ValueID = row.Cells(FieldID).Value
            ' If the score cell does not parse as a number, TryParse sets ValueDiem to 0.
            Double.TryParse(row.Cells.Item(FieldDiem).Value, ValueDiem)
            ValueTen = row.Cells.Item(FieldTen).Value.ToString

            SetValueFromUI()
            Return True
        Else
            Thongbao("Bạn chưa chọn bản ghi nào !", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Return False
        End If
    End Function

    Private Sub ShowCaption()
        Me.Text = Header
        LabelDiem.Text = HeadDiem
        LabelTen.Text = HeadTen
    End Sub

#Region "Sự kiện"
    ''' <summary>
    ''' Columns are created before the first binding so the data attaches to them by
    ''' DataPropertyName. If any step throws, loaded stays False and selecting a row never fills the
    ''' boxes.
    ''' </summary>
    Private Sub frmESS_DM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ShowCaption()
            FormatDataGridView()
            ReloadDataGridView()
            VisibleCmd(True)
            loaded = True
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Disabling the grid stops selection changes from overwriting the boxes while a new record is
    ''' typed. The score box starts at 0.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            EnableTextBox(True)
            VisibleCmd(False)
            DataGridViewDM.Enabled = False

            txtDiem.Text = 0
            txtTen.Text = ""

            add = True

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CheckSelectedGridView supplies the ValueID that Save later passes to the update.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try

            If CheckSelectedGridView() = False Then
                Exit Sub
            End If

            EnableTextBox(True)
            VisibleCmd(False)
            DataGridViewDM.Enabled = False

            edit = True

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The grid is reloaded only when CatalogueDelete returns True.
    ''' </summary>
    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            If CheckSelectedGridView() Then
                If cls.CatalogueDelete(TableName, FieldID, ValueID) Then
                    ReloadDataGridView()
                End If
            End If

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' The flags are cleared only after the write and the reload succeed. If either throws, the
    ''' form stays in entry mode with the typed values, so the user can correct them and save again.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try

            If Not ValidForm() Then
                Exit Sub
            End If

            If add Then
                GetValueFromUI()
                cls.CatalogueInsert(TableName, FieldTen, ValueTen, FieldDiem, ValueDiem)
                ' Me.Tag is set to 1 only after a write call has returned without throwing.
                Me.Tag = 1
                ReloadDataGridView()
                add = False
            ElseIf edit Then
                GetValueFromUI()
                cls.CatalogueUpdate(TableName, FieldID, ValueID, FieldTen, ValueTen, FieldDiem, ValueDiem.ToString)
                Me.Tag = 1
                ReloadDataGridView()
                edit = False
            End If

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel discards the typed values by reloading, then clears both flags so the next Save does
    ''' nothing until Add or Edit is pressed.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ReloadDataGridView()
        edit = False
        add = False
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub DataGridViewDM_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewDM.SelectionChanged
        ' Binding the grid during Load, or to an empty list, raises SelectionChanged with no row
        ' current. Without this guard, CheckSelectedGridView would show its "no record selected"
        ' message while the form opens or after the last row is deleted.
        If Not loaded OrElse DataGridViewDM.CurrentRow Is Nothing Then
            Exit Sub
        End If

        CheckSelectedGridView()
    End Sub
#End Region

End Class
End Namespace
