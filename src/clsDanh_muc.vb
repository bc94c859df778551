Imports ESSConnect

Namespace ESSUtility
    ''' <summary>
    ''' Generic access to a catalogue table. Table and field names are put into the SQL as they are;
    ''' values always go in as parameters. A field/value pair whose field is empty is left out.
    ''' </summary>
    Public Class clsDanh_muc
        ''' <summary>The table's rows, those whose FilterField equals FilterValue when FilterField is given, sorted by OrderBy when given.</summary>
        Public Function CatalogueLoad(TableName As String, FilterField As String, FilterValue As String, OrderBy As String) As DataTable
            Dim sql = "SELECT * FROM " & TableName
            If FilterField <> "" Then sql &= " WHERE " & FilterField & " = @p0"
            If OrderBy <> "" Then sql &= " ORDER BY " & OrderBy
            Return Connect.SelectTable(sql, If(FilterField <> "", {CObj(FilterValue)}, {}))
        End Function

        Public Function CatalogueLoadSQL(SQL As String) As DataTable
            Return Connect.SelectTable(SQL)
        End Function

        Public Function CatalogueInsert(TableName As String, Field1 As String, Value1 As String, Field2 As String, Value2 As String,
                                        Optional Field3 As String = "", Optional Value3 As String = "",
                                        Optional Field4 As String = "", Optional Value4 As String = "") As Integer
            Dim fields As New List(Of String), values As New List(Of Object)
            AddPairs(fields, values, Field1, Value1, Field2, Value2, Field3, Value3, Field4, Value4)
            Dim names = Enumerable.Range(0, fields.Count).Select(Function(i) "@p" & i)
            Return Connect.Execute("INSERT INTO " & TableName & " (" & String.Join(", ", fields) & ") VALUES (" & String.Join(", ", names) & ")", values.ToArray())
        End Function

        ''' <summary>Writes the given fields to the row whose FieldID equals ID.</summary>
        Public Function CatalogueUpdate(TableName As String, FieldID As String, ID As Object, Field1 As String, Value1 As String,
                                        Field2 As String, Value2 As String, Optional Field3 As String = "", Optional Value3 As String = "",
                                        Optional Field4 As String = "", Optional Value4 As String = "") As Integer
            Dim fields As New List(Of String), values As New List(Of Object)
            AddPairs(fields, values, Field1, Value1, Field2, Value2, Field3, Value3, Field4, Value4)
            Dim sets = fields.Select(Function(f, i) f & " = @p" & i)
            values.Add(ID)
            Return Connect.Execute("UPDATE " & TableName & " SET " & String.Join(", ", sets) & " WHERE " & FieldID & " = @p" & fields.Count, values.ToArray())
        End Function

        ''' <summary>True when a row was deleted.</summary>
        Public Function CatalogueDelete(TableName As String, FieldID As String, ID As Object) As Boolean
            Return Connect.Execute("DELETE FROM " & TableName & " WHERE " & FieldID & " = @p0", ID) > 0
        End Function

        ''' <summary>True when a row of the table holds Value in Field.</summary>
        Public Function CheckExist_Ma(TableName As String, Field As String, Value As String) As Boolean
            Return Connect.SelectTable("SELECT 1 FROM " & TableName & " WHERE " & Field & " = @p0", Value).Rows.Count > 0
        End Function

        ''' <summary>Adds each field/value pair of fieldsAndValues (field, value, field, value, ...) whose field is not empty.</summary>
        Private Shared Sub AddPairs(fields As List(Of String), values As List(Of Object), ParamArray fieldsAndValues As String())
            For i = 0 To fieldsAndValues.Length - 1 Step 2
                If fieldsAndValues(i) = "" Then Continue For
                fields.Add(fieldsAndValues(i))
                values.Add(fieldsAndValues(i + 1))
            Next
        End Sub
    End Class
End Namespace
