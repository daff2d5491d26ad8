' Stand-in for DevExpress: how the grids and lookups of this stand-in read their bound data.
Imports System.ComponentModel

Friend Module DataAccess
    ''' <summary>The rows of a DataTable, DataView, DataSet member, BindingSource or list.</summary>
    Function RowsOf(dataSource As Object, Optional dataMember As String = "") As IList
        If dataSource Is Nothing Then Return New List(Of Object)
        Dim list = ListBindingHelper.GetList(dataSource, dataMember)
        Return If(TryCast(list, IList), New List(Of Object))
    End Function

    ''' <summary>The value of a field of a row (a DataRowView, DataRow or object property); Nothing when it has none.</summary>
    Function FieldValue(row As Object, field As String) As Object
        If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
        Dim view = TryCast(row, DataRowView)
        If view IsNot Nothing Then Return If(view.Row.Table.Columns.Contains(field), view(field), Nothing)
        Dim dataRow = TryCast(row, DataRow)
        If dataRow IsNot Nothing Then Return If(dataRow.Table.Columns.Contains(field), dataRow(field), Nothing)
        Dim prop = TypeDescriptor.GetProperties(row).Find(field, True)
        Return If(prop Is Nothing, Nothing, prop.GetValue(row))
    End Function

    Sub SetFieldValue(row As Object, field As String, value As Object)
        Dim view = TryCast(row, DataRowView)
        If view IsNot Nothing Then
            view(field) = If(value, DBNull.Value)
            view.EndEdit()
            Return
        End If
        Dim prop = TypeDescriptor.GetProperties(row).Find(field, True)
        If prop Is Nothing OrElse prop.IsReadOnly Then Return
        Dim target = If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType)
        prop.SetValue(row, If(value Is Nothing OrElse TypeOf value Is DBNull, Nothing, Convert.ChangeType(value, target)))
    End Sub

    ''' <summary>The field names a row of the list offers.</summary>
    Function FieldNames(list As IList) As List(Of String)
        Return ListBindingHelper.GetListItemProperties(list).Cast(Of PropertyDescriptor).Select(Function(p) p.Name).ToList
    End Function

    Function DisplayText(value As Object, Optional format As String = "") As String
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
        If String.IsNullOrEmpty(format) Then Return value.ToString
        If format.Contains("{") Then Return String.Format(format, value)
        Return If(TypeOf value Is IFormattable, CType(value, IFormattable).ToString(format, Nothing), value.ToString)
    End Function
End Module
