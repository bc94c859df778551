' Implements a Windows Forms editor for one catalogue table whose rows hold an ID, a name and a
' numeric points value. The grid shows rows loaded through clsDanh_muc, and choosing a row copies
' its cells into the Value fields and on into the text boxes. Add or Edit unlocks the text boxes,
' locks the grid and sets a mode flag that Save reads to choose between insert and update. Every
' successful save, delete or cancel calls ReloadDataGridView, which returns the form to browse
' mode.
Imports ESS
Imports ESSData
Namespace ESSUtility
Public Class frmESS_DMDoanVien
    ''' <summary>
    ''' Only one of add and edit is set at a time, and cmdSave_Click uses it to pick insert or
    ''' update; both are cleared after a save or a cancel.
    ''' </summary>
    Dim add As Boolean = False
    Dim edit As Boolean = False
    Dim loaded As Boolean = False
#Region "Constants"
    Private Const Header As String = "ĐOÀN VIÊN"
    Private Const TableName As String = "dmChucDanhDoanVien"
    Private Const FieldID As String = "ID_chuc_danh"
    Private Const FieldTen As String = "Chuc_danh"
    Private Const HeadTen As String = "Chức danh"
    Private Const FieldDiem As String = "Diem_thuong"
    Private Const HeadDiem As String = "Điểm thưởng"

#End Region
#Region "Members"
    Dim cls As New clsDanh_muc
#End Region

#Region "Values"

    ''' <summary>
    ''' ValueID comes only from the selected grid row and is the key passed to update and delete.
    ''' </summary>
    Private ValueID As Integer = 0
    Private ValueTen As String = ""
    Private ValueDiem As Double = 0.0

#End Region
#Region "Format"
    ''' <summary>
    ''' DataPropertyName equals the table's field names, so the bound table fills these columns. The
    ''' ID column is hidden but still present, so CheckSelectedGridView can read it through
    ''' Cells(FieldID).
    ''' </summary>
    Private Sub FormatDataGridView()
        SetUpDataGridView(DataGridViewDM)
        DataGridViewDM.AllowUserToOrderColumns = False
        DataGridViewDM.AllowUserToAddRows = False
        Dim colID As New DataGridViewTextBoxColumn
        With colID
            .Name = FieldID
            .DataPropertyName = FieldID
            .HeaderText = "id"
            .Width = 10
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter
            .ReadOnly = False
            .Visible = False
        End With
        Me.DataGridViewDM.Columns.Add(colID)
        'tên
        Dim colTen As New DataGridViewTextBoxColumn
        With colTen
            .Name = FieldTen
            .DataPropertyName = FieldTen
            .HeaderText = HeadTen
            .Width = 100
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter
            .ReadOnly = False
        End With
        Me.DataGridViewDM.Columns.Add(colTen)
        'diem

        Dim ColDiem As New DataGridViewTextBoxColumn
        With ColDiem
            .Name = FieldDiem
            .DataPropertyName = FieldDiem
            .HeaderText = HeadDiem
            .Width = 400
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopCenter
            .ReadOnly = False
        End With
        Me.DataGridViewDM.Columns.Add(ColDiem)
    End Sub
#End Region
    ''' <summary>
    ''' Despite its name, this copies the stored Value fields into the text boxes.
    ''' </summary>
    Private Sub SetValueFromUI()
        txtDiem.Text = ValueDiem
        txtTen.Text = ValueTen
    End Sub

    Private Sub GetValueFromUI()
        ' The text is converted to Double implicitly; ValidForm has already checked it with
        ' IsNumeric.
        ValueDiem = txtDiem.Text
        ValueTen = txtTen.Text
    End Sub
    ''' <summary>
    ''' All three checks run, so several errors can show at once, and focus ends on the last failing
    ''' box. For example, a 60-character name with points "abc" marks both boxes, the length message
    ''' replaces nothing because the name is not empty, and focus finishes on txtTen.
    ''' </summary>
    Private Function ValidForm() As Boolean
        Dim pass As Boolean = True
        ErrorProvider1.Clear()
        If txtTen.Text = "" Then
            ErrorProvider1.SetError(txtTen, "Bạn phải nhập tên!")
            txtTen.Focus()
            pass = False
        End If
        If Not IsNumeric(txtDiem.Text) Then
            ErrorProvider1.SetError(txtDiem, "Bạn phải nhập điểm !")
            txtDiem.Focus()
            pass = False
        End If
        If txtTen.Text.Length > 50 Then
            ErrorProvider1.SetError(txtTen, "Tên quá dài, chỉ được nhập 50 ký tự!")
            txtTen.Focus()
            pass = False
        End If

        Return pass
    End Function
    ''' <summary>
    ''' True gives browse mode (Add, Edit, Delete); False gives edit mode, where only Save and
    ''' Cancel are shown.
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

    Private Sub ReloadDataGridView()
        ' Each reload rebinds a fresh table and resets the buttons and text boxes. The text boxes
        ' then show the last stored Value fields until a selection change replaces them.
        DataGridViewDM.DataSource = cls.CatalogueLoad(TableName, "", "", "").DefaultView
        VisibleCmd(True)
        EnableTextBox(False)
        DataGridViewDM.Enabled = True
        SetValueFromUI()
    End Sub

    ''' <summary>
    ''' Copies the current row into the Value fields and text boxes. It returns False, and warns the
    ''' user, only when no row is current.
    ''' </summary>
    Private Function CheckSelectedGridView() As Boolean
        Dim CurrentRow As DataGridViewRow
        CurrentRow = DataGridViewDM.CurrentRow
        If Not CurrentRow Is Nothing Then
            ValueID = CurrentRow.Cells(FieldID).Value
            ValueDiem = CurrentRow.Cells(FieldDiem).Value
            ValueTen = CurrentRow.Cells(FieldTen).Value.ToString
            SetValueFromUI()
            Return True
        Else
            Thongbao("Bạn chưa chọn bản ghi nào !", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Return False
        End If
    End Function
    Private Sub ShowCaption()
        Me.Text = Header
        Me.LabelDiem.Text = HeadDiem
        Me.LabelTen.Text = HeadTen
    End Sub
    Private Sub frmESS_DM_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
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
    Private Sub cmdAdd_Click(sender As System.Object, e As System.EventArgs) Handles cmdAdd.Click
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

    Private Sub cmdEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdEdit.Click
        Try
            ' With no row selected, the form stays in browse mode.
            If Not CheckSelectedGridView() Then Exit Sub
            EnableTextBox(True)
            VisibleCmd(False)
            ' Locking the grid keeps ValueID fixed on the row being edited until Save or Cancel.
            DataGridViewDM.Enabled = False
            edit = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdXoa_ESSClick(sender As System.Object, e As System.EventArgs) Handles cmdDelete.Click
        Try
            If CheckSelectedGridView() Then
                ' The grid is reloaded only when the delete call reports success.
                If cls.CatalogueDelete(TableName, FieldID, ValueID) Then
                    ReloadDataGridView()
                End If
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        Try
            If Not ValidForm() Then Exit Sub
            ' If neither flag is set, Save does nothing beyond validation.
            If add Then
                GetValueFromUI()
                ' The insert does not pass an ID; only the name and the points, converted back to
                ' text, are passed.
                cls.CatalogueInsert(TableName, FieldTen, ValueTen, FieldDiem, CStr(ValueDiem))

                ' Tag is set to 1 only after the insert or update call returns without throwing.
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

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        ' Reloading drops any typed changes: the text boxes go back to the stored Value fields and
        ' the form returns to browse mode.
        ReloadDataGridView()
        edit = False
        add = False
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub DataGridViewDM_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridViewDM.SelectionChanged
        ' Skipped until Load has finished, because binding the grid raises SelectionChanged before
        ' the columns and captions are ready, and when a reload leaves no row current.
        If loaded AndAlso DataGridViewDM.CurrentRow IsNot Nothing Then
            CheckSelectedGridView()
        End If
    End Sub
End Class
End Namespace
