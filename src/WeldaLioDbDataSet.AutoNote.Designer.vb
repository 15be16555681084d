Option Strict Off
Option Explicit On

Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AutoNoteDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private IdColumn As Global.System.Data.DataColumn
        
        Private TextColumn As Global.System.Data.DataColumn
        
        Private SecondaryKeyColumn As Global.System.Data.DataColumn
        
        Private _autoNoteRowChangingHandler As AutoNoteRowChangeEventHandler
        
        Private _autoNoteRowChangedHandler As AutoNoteRowChangeEventHandler
        
        Private _autoNoteRowDeletingHandler As AutoNoteRowChangeEventHandler
        
        Private _autoNoteRowDeletedHandler As AutoNoteRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AutoNoteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitColumns()
            Me.IdColumn = MyBase.Columns(StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEkARAA="))
            Me.TextColumn = MyBase.Columns(StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA"))
            Me.SecondaryKeyColumn = MyBase.Columns(StringDecoder.DecodeText("UgBlAGwAYQB0AGUAZABQAHIAbwBqAGUAYwB0AEkARAA="))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub BuildColumnsAndConstraints()
            Me.IdColumn = New Global.System.Data.DataColumn(StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEkARAA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            AddColumn(Me.Columns, Me.IdColumn)
            Me.TextColumn = New Global.System.Data.DataColumn(StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            AddColumn(Me.Columns, Me.TextColumn)
            Me.SecondaryKeyColumn = New Global.System.Data.DataColumn(StringDecoder.DecodeText("UgBlAGwAYQB0AGUAZABQAHIAbwBqAGUAYwB0AEkARAA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            AddColumn(Me.Columns, Me.SecondaryKeyColumn)
            AddConstraint(GetConstraints(Me), New Global.System.Data.UniqueConstraint(StringDecoder.DecodeText("QwBvAG4AcwB0AHIAYQBpAG4AdAAxAA=="), New Global.System.Data.DataColumn() {Me.IdColumn}, True))
            SetAllowDBNull(Me.IdColumn, False)
            SetUnique(Me.IdColumn, True)
            SetMaxLength(Me.IdColumn, 50)
            SetMaxLength(Me.TextColumn, 255)
            SetMaxLength(Me.SecondaryKeyColumn, 50)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewAutoNoteRow() As AutoNoteRow
            Return CType(NewRowOf(Me), AutoNoteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AutoNoteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AutoNoteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._autoNoteRowChangedHandler) Is Nothing) Then
                Dim handler As AutoNoteRowChangeEventHandler = Me._autoNoteRowChangedHandler
                If (Not (handler) Is Nothing) Then
                    InvokeRowChangeHandler(handler, Me, New AutoNoteRowChangeEvent(CType(e.Row, AutoNoteRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._autoNoteRowChangingHandler) Is Nothing) Then
                Dim handler As AutoNoteRowChangeEventHandler = Me._autoNoteRowChangingHandler
                If (Not (handler) Is Nothing) Then
                    InvokeRowChangeHandler(handler, Me, New AutoNoteRowChangeEvent(CType(e.Row, AutoNoteRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._autoNoteRowDeletedHandler) Is Nothing) Then
                Dim handler As AutoNoteRowChangeEventHandler = Me._autoNoteRowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    InvokeRowChangeHandler(handler, Me, New AutoNoteRowChangeEvent(CType(e.Row, AutoNoteRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._autoNoteRowDeletingHandler) Is Nothing) Then
                Dim handler As AutoNoteRowChangeEventHandler = Me._autoNoteRowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    InvokeRowChangeHandler(handler, Me, New AutoNoteRowChangeEvent(CType(e.Row, AutoNoteRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveAutoNoteRow(ByVal row As AutoNoteRow)
            RemoveRow(GetRows(Me), row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            attribute1.Name = "Namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "Prefix"
            attribute2.FixedValue = StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEQAYQB0AGEAVABhAGIAbABlAA==")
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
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
        
        Friend Shared Function GetRows(ByVal a As Object) As Object
            Return CType(a, System.Data.DataTable).Rows
        End Function
        
        Friend Shared Function GetRowCount(ByVal a As Object) As Integer
            Return CType(a, System.Data.DataRowCollection).Count
        End Function
        
        Friend Shared Function GetRowAt(ByVal a As Object, ByVal e As Integer) As Object
            Return CType(a, System.Data.DataRowCollection).Item(e)
        End Function
        
        Friend Shared Function CombineDelegates(ByVal a As Object, ByVal e As Object) As Object
            Return System.Delegate.Combine(CType(a, System.Delegate), CType(e, System.Delegate))
        End Function
        
        Friend Shared Function RemoveDelegate(ByVal a As Object, ByVal e As Object) As Object
            Return System.Delegate.Remove(CType(a, System.Delegate), CType(e, System.Delegate))
        End Function
        
        Friend Shared Sub AddRow(ByVal a As Object, ByVal e As Object)
            CType(a, System.Data.DataRowCollection).Add(CType(e, System.Data.DataRow))
        End Sub
        
        Friend Shared Function NewRowOf(ByVal a As Object) As Object
            Return CType(a, System.Data.DataTable).NewRow
        End Function
        
        Friend Shared Sub SetItemArray(ByVal a As Object, ByVal e As Object)
            CType(a, System.Data.DataRow).ItemArray = CType(e, Object())
        End Sub
        
        Friend Shared Function FindRow(ByVal a As Object, ByVal e As Object) As Object
            Return CType(a, System.Data.DataRowCollection).Find(CType(e, Object()))
        End Function
        
        Friend Shared Function GetRowEnumerator(ByVal a As Object) As Object
            Return CType(a, System.Data.DataRowCollection).GetEnumerator
        End Function
        
        Friend Shared Function CloneTable(ByVal a As Object) As Object
            Return CType(a, System.Data.DataTable).Clone
        End Function
        
        Friend Shared Sub InvokeInitColumns(ByVal a As Object)
            CType(a, AutoNoteDataTable).InitColumns()
        End Sub
        
        Friend Shared Function GetColumns(ByVal a As Object) As Object
            Return CType(a, System.Data.DataTable).Columns
        End Function
        
        Friend Shared Function GetColumnByName(ByVal a As Object, ByVal e As Object) As Object
            Return CType(a, System.Data.DataColumnCollection).Item(CType(e, String))
        End Function
        
        Friend Shared Function GetTypeFromHandle(ByVal a As System.RuntimeTypeHandle) As System.Type
            Return System.Type.GetTypeFromHandle(a)
        End Function
        
        Friend Shared Sub AddColumn(ByVal a As Object, ByVal e As Object)
            CType(a, System.Data.DataColumnCollection).Add(CType(e, System.Data.DataColumn))
        End Sub
        
        Friend Shared Function GetConstraints(ByVal a As Object) As Object
            Return CType(a, System.Data.DataTable).Constraints
        End Function
        
        Friend Shared Sub AddConstraint(ByVal a As Object, ByVal e As Object)
            CType(a, System.Data.ConstraintCollection).Add(CType(e, System.Data.Constraint))
        End Sub
        
        Friend Shared Sub SetAllowDBNull(ByVal a As Object, ByVal e As Boolean)
            CType(a, System.Data.DataColumn).AllowDBNull = e
        End Sub
        
        Friend Shared Sub SetUnique(ByVal a As Object, ByVal e As Boolean)
            CType(a, System.Data.DataColumn).Unique = e
        End Sub
        
        Friend Shared Sub SetMaxLength(ByVal a As Object, ByVal e As Integer)
            CType(a, System.Data.DataColumn).MaxLength = e
        End Sub
        
        Friend Shared Function GetRowFromArgs(ByVal a As Object) As Object
            Return CType(a, System.Data.DataRowChangeEventArgs).Row
        End Function
        
        Friend Shared Function GetRowAction(ByVal a As Object) As System.Data.DataRowAction
            Return CType(a, System.Data.DataRowChangeEventArgs).Action
        End Function
        
        Friend Shared Sub InvokeRowChangeHandler(ByVal a As Object, ByVal e As Object, ByVal f As Object)
            CType(a, AutoNoteRowChangeEventHandler).Invoke(e, CType(f, AutoNoteRowChangeEvent))
        End Sub
        
        Friend Shared Sub RemoveRow(ByVal a As Object, ByVal e As Object)
            CType(a, System.Data.DataRowCollection).Remove(CType(e, System.Data.DataRow))
        End Sub
    End Class
    
End Class
