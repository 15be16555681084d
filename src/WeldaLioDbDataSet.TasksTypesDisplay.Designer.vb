Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TasksTypesDisplayDataTable
        Inherits Global.System.Data.DataTable
        
        Private TaskColumn3 As Global.System.Data.DataColumn
        
        Private DescriptionColumn2 As Global.System.Data.DataColumn
        
        Private CodeColumn As Global.System.Data.DataColumn
        
        Private TypeIdColumn As Global.System.Data.DataColumn
        
        Private ProjectColumn As Global.System.Data.DataColumn
        
        Private HoursColumn As Global.System.Data.DataColumn
        
        Private NameColumn As Global.System.Data.DataColumn
        
        Private StatusColumn2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitializeColumns()
            Me.TaskColumn3 = New Global.System.Data.DataColumn(StringDecoder.DecodeText("VABhAHMAawA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.TaskColumn3)
            Me.DescriptionColumn2 = New Global.System.Data.DataColumn(StringDecoder.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.DescriptionColumn2)
            Me.CodeColumn = New Global.System.Data.DataColumn(StringDecoder.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.CodeColumn)
            Me.TypeIdColumn = New Global.System.Data.DataColumn(StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.TypeIdColumn)
            Me.ProjectColumn = New Global.System.Data.DataColumn(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.ProjectColumn)
            Me.HoursColumn = New Global.System.Data.DataColumn(StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.HoursColumn)
            Me.NameColumn = New Global.System.Data.DataColumn(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.NameColumn)
            Me.StatusColumn2 = New Global.System.Data.DataColumn(StringDecoder.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.StatusColumn2)
            Me.TaskColumn3.MaxLength = 255
            Me.DescriptionColumn2.MaxLength = 255
            Me.CodeColumn.MaxLength = 50
            Me.TypeIdColumn.MaxLength = 50
            Me.ProjectColumn.MaxLength = 50
            Me.NameColumn.MaxLength = 100
            Me.StatusColumn2.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTasksTypesDisplayRow() As TasksTypesDisplayRow
            Return CType(Me.NewRow,TasksTypesDisplayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TasksTypesDisplayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TasksTypesDisplayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TasksTypesDisplayRowChangedEvent) Is Nothing) Then
                RaiseEvent TasksTypesDisplayRowChanged(Me, New TasksTypesDisplayRowChangeEvent(CType(e.Row,TasksTypesDisplayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TasksTypesDisplayRowChangingEvent) Is Nothing) Then
                RaiseEvent TasksTypesDisplayRowChanging(Me, New TasksTypesDisplayRowChangeEvent(CType(e.Row,TasksTypesDisplayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TasksTypesDisplayRowDeletedEvent) Is Nothing) Then
                RaiseEvent TasksTypesDisplayRowDeleted(Me, New TasksTypesDisplayRowChangeEvent(CType(e.Row,TasksTypesDisplayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TasksTypesDisplayRowDeletingEvent) Is Nothing) Then
                RaiseEvent TasksTypesDisplayRowDeleting(Me, New TasksTypesDisplayRowChangeEvent(CType(e.Row,TasksTypesDisplayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTasksTypesDisplayRow(ByVal row As TasksTypesDisplayRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As WeldaLioDbDataSet = New WeldaLioDbDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringDecoder.DecodeText("aAB0AHQAcAA6AC8ALwB3AHcAdwAuAHcAMwAuAG8AcgBnAC8AMgAwADAAMQAvAFgATQBMAFMAYwBoAGUAbQBhAA==")
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringDecoder.DecodeText("dQByAG4AOgBzAGMAaABlAG0AYQBzAC0AbQBpAGMAcgBvAHMAbwBmAHQALQBjAG8AbQA6AHgAbQBsAC0AZABpAGYAZgBnAHIAYQBtAC0AdgAxAA==")
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringDecoder.DecodeText("TasksTypesDisplayLocale")
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringDecoder.DecodeText("")
            attribute2.FixedValue = StringDecoder.DecodeText("VABhAHMAawBzAFQAeQBwAGUAcwBEAGkAcwBwAGwAYQB5AEQAYQB0AGEAVABhAGIAbABlAA==")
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
