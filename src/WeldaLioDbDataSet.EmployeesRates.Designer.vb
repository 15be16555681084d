Option Strict Off
Option Explicit On

Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EmployeesRatesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _keyColumn As Global.System.Data.DataColumn
        
        Private _employeeIdColumn As Global.System.Data.DataColumn
        
        Private _codeColumn As Global.System.Data.DataColumn
        
        Private _taskTypeIdColumn As Global.System.Data.DataColumn
        
        Private _currencyColumn As Global.System.Data.DataColumn
        
        Private _notesColumn As Global.System.Data.DataColumn
        
        Private _definitionDateColumn As Global.System.Data.DataColumn
        
        Private _hourPriceColumn As Global.System.Data.DataColumn
        
        Private _hourCostColumn As Global.System.Data.DataColumn
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitializeColumns()
            Me._keyColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText("UgBhAHQAZQBJAEQA"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._keyColumn)
            Me._employeeIdColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._employeeIdColumn)
            Me._codeColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._codeColumn)
            Me._taskTypeIdColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._taskTypeIdColumn)
            Me._currencyColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._currencyColumn)
            Me._notesColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._notesColumn)
            Me._definitionDateColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText(""), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._definitionDateColumn)
            Me._hourPriceColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText("SABvAHUAcgBQAHIAaQBjAGUA"), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._hourPriceColumn)
            Me._hourCostColumn = New Global.System.Data.DataColumn(Global.NativeLoader.DecodeText("SABvAHUAcgBDAG8AcwB0AA=="), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._hourCostColumn)
            Dim constraints(0) As Global.System.Data.DataColumn
            constraints(0) = Me._keyColumn
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.NativeLoader.DecodeText("QwBvAG4AcwB0AHIAYQBpAG4AdAAxAA=="), constraints, true))
            Me._keyColumn.AllowDBNull = false
            Me._keyColumn.Unique = true
            Me._keyColumn.MaxLength = 50
            Me._employeeIdColumn.MaxLength = 50
            Me._codeColumn.MaxLength = 50
            Me._taskTypeIdColumn.MaxLength = 50
            Me._currencyColumn.MaxLength = 50
            Me._notesColumn.MaxLength = 255
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewEmployeesRatesRow() As EmployeesRatesRow
            Return CType(Me.NewRow,EmployeesRatesRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeesRatesRow(builder)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeesRatesRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EmployeesRatesRowChanged(Me, New EmployeesRatesRowChangeEvent(CType(e.Row,EmployeesRatesRow), e.Action))
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EmployeesRatesRowChanging(Me, New EmployeesRatesRowChangeEvent(CType(e.Row,EmployeesRatesRow), e.Action))
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EmployeesRatesRowDeleted(Me, New EmployeesRatesRowChangeEvent(CType(e.Row,EmployeesRatesRow), e.Action))
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EmployeesRatesRowDeleting(Me, New EmployeesRatesRowChangeEvent(CType(e.Row,EmployeesRatesRow), e.Action))
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEmployeesRatesRow(ByVal row As EmployeesRatesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As WeldaLioDbDataSet = New WeldaLioDbDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = Global.NativeLoader.DecodeText("aAB0AHQAcAA6AC8ALwB3AHcAdwAuAHcAMwAuAG8AcgBnAC8AMgAwADAAMQAvAFgATQBMAFMAYwBoAGUAbQBhAA==")
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = Global.NativeLoader.DecodeText("dQByAG4AOgBzAGMAaABlAG0AYQBzAC0AbQBpAGMAcgBvAHMAbwBmAHQALQBjAG8AbQA6AHgAbQBsAC0AZABpAGYAZgBnAHIAYQBtAC0AdgAxAA==")
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = Global.NativeLoader.DecodeText(Global.MilaTra.cgs.Base64UTF16LE_Str669)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = Global.NativeLoader.DecodeText(Global.MilaTra.cgs.Base64UTF16LE_Str670)
            attribute2.FixedValue = Global.NativeLoader.DecodeText("")
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
