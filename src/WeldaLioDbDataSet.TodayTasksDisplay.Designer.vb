Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TodayTasksDisplayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _billingColumn As Global.System.Data.DataColumn
        
        Private _currencyColumn As Global.System.Data.DataColumn
        
        Private _taskColumn As Global.System.Data.DataColumn
        
        Private _descriptionColumn As Global.System.Data.DataColumn
        
        Private _projectNameColumn As Global.System.Data.DataColumn
        
        Private _hoursColumn As Global.System.Data.DataColumn
        
        Private _taskIdColumn As Global.System.Data.DataColumn
        
        Private _startDateColumn As Global.System.Data.DataColumn
        
        Private _startTimeColumn As Global.System.Data.DataColumn
        
        Private _endTimeColumn As Global.System.Data.DataColumn
        
        Private _priorityColumn As Global.System.Data.DataColumn
        
        Private _employeeNameColumn As Global.System.Data.DataColumn
        
        Private _categoryColumn As Global.System.Data.DataColumn
        
        Private _clientNameColumn As Global.System.Data.DataColumn
        
        Private _rowChangingDelegate As TodayTasksDisplayRowChangeEventHandler
        
        Private _rowChangedDelegate As TodayTasksDisplayRowChangeEventHandler
        
        Private _rowDeletingDelegate As TodayTasksDisplayRowChangeEventHandler
        
        Private _rowDeletedDelegate As TodayTasksDisplayRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me._billingColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("97,164,160,160,165,118,165,154,163"))
            Me._currencyColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("99,104,101,109,97"))
            Me._taskColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("VABhAHMAawA="))
            Me._descriptionColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("99,104,101,109,97,64,72,101,126"))
            Me._projectNameColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))
            Me._hoursColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="))
            Me._taskIdColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("VABhAHMAawBJAEQA"))
            Me._startDateColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"))
            Me._startTimeColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA"))
            Me._endTimeColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="))
            Me._priorityColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("146,171,134,171,134,165,171,173,160,159,134"))
            Me._employeeNameColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("89,165,163,164,102,168,164,164,149,158,164"))
            Me._categoryColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("99,99,97,116,101,103,111,114,121,78,97,109,101"))
            Me._clientNameColumn = MyBase.Columns(Global.MilaTra.StringDecoder.DecodeText("163,104,111,114,116,78,97,109,101"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me._billingColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("102,104,160,155,169,155,143,84,149,161,161,160,156,135,131,170,167,149,170,150,144"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._billingColumn)
            Me._currencyColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("102,104,160,155,169,155,143,171,158,83,146,157,163,160,144,147,160,89,165,107,169,154,145"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._currencyColumn)
            Me._taskColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("VABhAHMAawA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._taskColumn)
            Me._descriptionColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("102,104,160,155,169,155,143,104,120,125,119,160,103,109,102,115,60,131,126"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionColumn)
            Me._projectNameColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._projectNameColumn)
            Me._hoursColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._hoursColumn)
            Me._taskIdColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("VABhAHMAawBJAEQA"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._taskIdColumn)
            Me._startDateColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._startDateColumn)
            Me._startTimeColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA"), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._startTimeColumn)
            Me._endTimeColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._endTimeColumn)
            Me._priorityColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("102,104,160,155,169,155,143,141,170,152,141,160,146,143,169,156,126,165,152"), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._priorityColumn)
            Me._employeeNameColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("102,104,160,155,169,155,143,89,165,163,164,102,168,164,164,149,158,164,85,164,155,166,154,169"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._employeeNameColumn)
            Me._categoryColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("102,104,160,155,169,155,143,115,108,111,129,132,131,127,135,105,83,108,149,127,138,125,126,117"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._categoryColumn)
            Me._clientNameColumn = New Global.System.Data.DataColumn(Global.MilaTra.StringDecoder.DecodeText("103,155,169,113,161,104,150,160,143,160,155,164,149,167,135,135"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._clientNameColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.MilaTra.StringDecoder.DecodeText("QwBvAG4AcwB0AHIAYQBpAG4AdAAxAA=="), New Global.System.Data.DataColumn() {Me._taskIdColumn}, True))
            Me._billingColumn.MaxLength = 50
            Me._currencyColumn.MaxLength = 50
            Me._taskColumn.MaxLength = 100
            Me._descriptionColumn.MaxLength = 255
            Me._projectNameColumn.MaxLength = 100
            Me._taskIdColumn.AllowDBNull = False
            Me._taskIdColumn.Unique = True
            Me._taskIdColumn.MaxLength = 50
            Me._employeeNameColumn.MaxLength = 50
            Me._categoryColumn.MaxLength = 50
            Me._clientNameColumn.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewTodayTasksDisplayRow() As TodayTasksDisplayRow
            Return CType(Me.NewRow,TodayTasksDisplayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TodayTasksDisplayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TodayTasksDisplayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedDelegate) Is Nothing) Then
                Me._rowChangedDelegate.Invoke(Me, New TodayTasksDisplayRowChangeEvent(CType(e.Row,TodayTasksDisplayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingDelegate) Is Nothing) Then
                Me._rowChangingDelegate.Invoke(Me, New TodayTasksDisplayRowChangeEvent(CType(e.Row,TodayTasksDisplayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedDelegate) Is Nothing) Then
                Me._rowDeletedDelegate.Invoke(Me, New TodayTasksDisplayRowChangeEvent(CType(e.Row,TodayTasksDisplayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingDelegate) Is Nothing) Then
                Me._rowDeletingDelegate.Invoke(Me, New TodayTasksDisplayRowChangeEvent(CType(e.Row,TodayTasksDisplayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveTodayTasksDisplayRow(ByVal row As TodayTasksDisplayRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As WeldaLioDbDataSet = New WeldaLioDbDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = Global.MilaTra.StringDecoder.DecodeText("aAB0AHQAcAA6AC8ALwB3AHcAdwAuAHcAMwAuAG8AcgBnAC8AMgAwADAAMQAvAFgATQBMAFMAYwBoAGUAbQBhAA==")
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = Global.MilaTra.StringDecoder.DecodeText("dQByAG4AOgBzAGMAaABlAG0AYQBzAC0AbQBpAGMAcgBvAHMAbwBmAHQALQBjAG8AbQA6AHgAbQBsAC0AZABpAGYAZgBnAHIAYQBtAC0AdgAxAA==")
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = Global.MilaTra.StringDecoder.DecodeText("124,164,171,164,115,160,164,131,114,117,111,120,129,123,134,125,110,133,102,126,135,107,112,121,132,132,108")
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = Global.MilaTra.StringDecoder.DecodeText("126,171,164,131,105,166,109,149,108,139,128,132,133,132,137,157,126,128,119")
            attribute2.FixedValue = Global.MilaTra.StringDecoder.DecodeText("VABvAGQAYQB5AFQAYQBzAGsAcwBEAGkAcwBwAGwAYQB5AEQAYQB0AGEAVABhAGIAbABlAA==")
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
                            Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
