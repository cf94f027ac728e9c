Partial Public Class fschedDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_TaskDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_TaskRow)
        
        Private columnf_id As Global.System.Data.DataColumn
        
        Private columnf_년월일 As Global.System.Data.DataColumn
        
        Private columnf_시분초 As Global.System.Data.DataColumn
        
        Private columnf_일정내용 As Global.System.Data.DataColumn
        
        Private columnf_연결문자 As Global.System.Data.DataColumn
        
        Private columnf_완료 As Global.System.Data.DataColumn
        
        Private columnf_이전예고일 As Global.System.Data.DataColumn
        
        Private columnf_이후예고일 As Global.System.Data.DataColumn
        
        Private columnf_글자굵게 As Global.System.Data.DataColumn
        
        Private columnf_글자색 As Global.System.Data.DataColumn
        
        Private columnf_카테고리 As Global.System.Data.DataColumn
        
        Private columnf_알람유무 As Global.System.Data.DataColumn
        
        Private columnf_링크유무 As Global.System.Data.DataColumn
        
        Private columnf_우선순위 As Global.System.Data.DataColumn
        
        Private columnf_종료시간 As Global.System.Data.DataColumn
        
        Private columnf_하루종일 As Global.System.Data.DataColumn
        
        Private columnf_입력일시 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_TaskRowChanged As T_TaskRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_TaskRowDeleting As T_TaskRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_TaskRowDeleted As T_TaskRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT_TaskRow(ByVal row As T_TaskRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT_TaskRow( _
                    ByVal f_년월일 As String,  _
                    ByVal f_시분초 As String,  _
                    ByVal f_일정내용 As String,  _
                    ByVal f_연결문자 As String,  _
                    ByVal f_완료 As String,  _
                    ByVal f_이전예고일 As String,  _
                    ByVal f_이후예고일 As String,  _
                    ByVal f_글자굵게 As String,  _
                    ByVal f_글자색 As String,  _
                    ByVal f_카테고리 As String,  _
                    ByVal f_알람유무 As String,  _
                    ByVal f_링크유무 As String,  _
                    ByVal f_우선순위 As String,  _
                    ByVal f_종료시간 As String,  _
                    ByVal f_하루종일 As String,  _
                    ByVal f_입력일시 As String) As T_TaskRow
            Dim rowT_TaskRow As T_TaskRow = CType(Me.NewRow,T_TaskRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_이전예고일, f_이후예고일, f_글자굵게, f_글자색, f_카테고리, f_알람유무, f_링크유무, f_우선순위, f_종료시간, f_하루종일, f_입력일시}
            rowT_TaskRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_TaskRow)
            Return rowT_TaskRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByf_id(ByVal f_id As Integer) As T_TaskRow
            Return CType(Me.Rows.Find(New Object() {f_id}),T_TaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_TaskDataTable = CType(MyBase.Clone,T_TaskDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_TaskDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnf_id = MyBase.Columns("f_id")
            Me.columnf_년월일 = MyBase.Columns("f_년월일")
            Me.columnf_시분초 = MyBase.Columns("f_시분초")
            Me.columnf_일정내용 = MyBase.Columns("f_일정내용")
            Me.columnf_연결문자 = MyBase.Columns("f_연결문자")
            Me.columnf_완료 = MyBase.Columns("f_완료")
            Me.columnf_이전예고일 = MyBase.Columns("f_이전예고일")
            Me.columnf_이후예고일 = MyBase.Columns("f_이후예고일")
            Me.columnf_글자굵게 = MyBase.Columns("f_글자굵게")
            Me.columnf_글자색 = MyBase.Columns("f_글자색")
            Me.columnf_카테고리 = MyBase.Columns("f_카테고리")
            Me.columnf_알람유무 = MyBase.Columns("f_알람유무")
            Me.columnf_링크유무 = MyBase.Columns("f_링크유무")
            Me.columnf_우선순위 = MyBase.Columns("f_우선순위")
            Me.columnf_종료시간 = MyBase.Columns("f_종료시간")
            Me.columnf_하루종일 = MyBase.Columns("f_하루종일")
            Me.columnf_입력일시 = MyBase.Columns("f_입력일시")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnf_id = New Global.System.Data.DataColumn("f_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_id)
            Me.columnf_년월일 = New Global.System.Data.DataColumn("f_년월일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_년월일)
            Me.columnf_시분초 = New Global.System.Data.DataColumn("f_시분초", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_시분초)
            Me.columnf_일정내용 = New Global.System.Data.DataColumn("f_일정내용", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_일정내용)
            Me.columnf_연결문자 = New Global.System.Data.DataColumn("f_연결문자", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_연결문자)
            Me.columnf_완료 = New Global.System.Data.DataColumn("f_완료", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_완료)
            Me.columnf_이전예고일 = New Global.System.Data.DataColumn("f_이전예고일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_이전예고일)
            Me.columnf_이후예고일 = New Global.System.Data.DataColumn("f_이후예고일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_이후예고일)
            Me.columnf_글자굵게 = New Global.System.Data.DataColumn("f_글자굵게", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_글자굵게)
            Me.columnf_글자색 = New Global.System.Data.DataColumn("f_글자색", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_글자색)
            Me.columnf_카테고리 = New Global.System.Data.DataColumn("f_카테고리", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_카테고리)
            Me.columnf_알람유무 = New Global.System.Data.DataColumn("f_알람유무", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_알람유무)
            Me.columnf_링크유무 = New Global.System.Data.DataColumn("f_링크유무", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_링크유무)
            Me.columnf_우선순위 = New Global.System.Data.DataColumn("f_우선순위", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_우선순위)
            Me.columnf_종료시간 = New Global.System.Data.DataColumn("f_종료시간", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_종료시간)
            Me.columnf_하루종일 = New Global.System.Data.DataColumn("f_하루종일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_하루종일)
            Me.columnf_입력일시 = New Global.System.Data.DataColumn("f_입력일시", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_입력일시)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnf_id}, true))
            Me.columnf_id.AutoIncrement = true
            Me.columnf_id.AutoIncrementSeed = -1
            Me.columnf_id.AutoIncrementStep = -1
            Me.columnf_id.AllowDBNull = false
            Me.columnf_id.Unique = true
            Me.columnf_년월일.MaxLength = 10
            Me.columnf_시분초.MaxLength = 8
            Me.columnf_일정내용.MaxLength = 536870910
            Me.columnf_연결문자.MaxLength = 30
            Me.columnf_완료.MaxLength = 2
            Me.columnf_이전예고일.MaxLength = 12
            Me.columnf_이후예고일.MaxLength = 12
            Me.columnf_글자굵게.MaxLength = 2
            Me.columnf_글자색.MaxLength = 20
            Me.columnf_카테고리.MaxLength = 12
            Me.columnf_알람유무.MaxLength = 2
            Me.columnf_링크유무.MaxLength = 2
            Me.columnf_우선순위.MaxLength = 2
            Me.columnf_종료시간.MaxLength = 16
            Me.columnf_하루종일.MaxLength = 2
            Me.columnf_입력일시.MaxLength = 16
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_TaskRow() As T_TaskRow
            Return CType(Me.NewRow,T_TaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_TaskRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_TaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_TaskRowChangedEvent) Is Nothing) Then
                RaiseEvent T_TaskRowChanged(Me, New T_TaskRowChangeEvent(CType(e.Row,T_TaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_TaskRowChangingEvent) Is Nothing) Then
                RaiseEvent T_TaskRowChanging(Me, New T_TaskRowChangeEvent(CType(e.Row,T_TaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_TaskRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_TaskRowDeleted(Me, New T_TaskRowChangeEvent(CType(e.Row,T_TaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_TaskRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_TaskRowDeleting(Me, New T_TaskRowChangeEvent(CType(e.Row,T_TaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_TaskRow(ByVal row As T_TaskRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As fschedDataSet = New fschedDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "T_TaskDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class T_TodoTaskDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_TodoTaskRow)
        
        Private columnf_id As Global.System.Data.DataColumn
        
        Private columnf_추진내용 As Global.System.Data.DataColumn
        
        Private columnf_카테고리 As Global.System.Data.DataColumn
        
        Private columnf_시작일시 As Global.System.Data.DataColumn
        
        Private columnf_예정일시 As Global.System.Data.DataColumn
        
        Private columnf_완료일시 As Global.System.Data.DataColumn
        
        Private columnf_글자굵게 As Global.System.Data.DataColumn
        
        Private columnf_글자색 As Global.System.Data.DataColumn
        
        Private columnf_우선순위 As Global.System.Data.DataColumn
        
        Private columnf_상태 As Global.System.Data.DataColumn
        
        Private columnf_링크유무 As Global.System.Data.DataColumn
        
        Private columnf_입력일시 As Global.System.Data.DataColumn
        
        Private columnf_완료 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T_TodoTask"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_추진내용Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_추진내용
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_카테고리Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_카테고리
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_시작일시Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_시작일시
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_예정일시Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_예정일시
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_완료일시Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_완료일시
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_글자굵게Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_글자굵게
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_글자색Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_글자색
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_우선순위Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_우선순위
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_상태Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_상태
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_링크유무Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_링크유무
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_입력일시Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_입력일시
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_완료Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_완료
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_TodoTaskRow
            Get
                Return CType(Me.Rows(index),T_TodoTaskRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_TodoTaskRowChanging As T_TodoTaskRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_TodoTaskRowChanged As T_TodoTaskRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_TodoTaskRowDeleting As T_TodoTaskRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_TodoTaskRowDeleted As T_TodoTaskRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT_TodoTaskRow(ByVal row As T_TodoTaskRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT_TodoTaskRow( _
                    ByVal f_추진내용 As String,  _
                    ByVal f_카테고리 As String,  _
                    ByVal f_시작일시 As String,  _
                    ByVal f_예정일시 As String,  _
                    ByVal f_완료일시 As String,  _
                    ByVal f_글자굵게 As String,  _
                    ByVal f_글자색 As String,  _
                    ByVal f_우선순위 As String,  _
                    ByVal f_상태 As String,  _
                    ByVal f_링크유무 As String,  _
                    ByVal f_입력일시 As String,  _
                    ByVal f_완료 As String) As T_TodoTaskRow
            Dim rowT_TodoTaskRow As T_TodoTaskRow = CType(Me.NewRow,T_TodoTaskRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, f_추진내용, f_카테고리, f_시작일시, f_예정일시, f_완료일시, f_글자굵게, f_글자색, f_우선순위, f_상태, f_링크유무, f_입력일시, f_완료}
            rowT_TodoTaskRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_TodoTaskRow)
            Return rowT_TodoTaskRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByf_id(ByVal f_id As Integer) As T_TodoTaskRow
            Return CType(Me.Rows.Find(New Object() {f_id}),T_TodoTaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_TodoTaskDataTable = CType(MyBase.Clone,T_TodoTaskDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_TodoTaskDataTable()
        End Function
        
    End Class
    
End Class
