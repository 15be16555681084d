' The two strings that WeldaLioDbDataSet.7.Designer.vb (EmployeesRatesDataTable.GetTypedTableSchema) names the
' schema attributes with; every other table's GetTypedTableSchema writes "Namespace" and "Prefix" in that place.
Friend Module cgs

    Friend Const Base64UTF16LE_Str669 As String = "Namespace"

    Friend Const Base64UTF16LE_Str670 As String = "Prefix"

End Module
