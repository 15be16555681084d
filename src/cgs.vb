' The module of hidden strings that WeldaLioDbDataSet.EmployeesRates.Designer.vb (EmployeesRatesDataTable.GetTypedTableSchema)
' passes through NativeLoader.DecodeText. Its encoded values are lost, like the code's other empty tokens.
Friend Module cgs

    Friend Const Base64UTF16LE_Str669 As String = ""

    Friend Const Base64UTF16LE_Str670 As String = ""

End Module
