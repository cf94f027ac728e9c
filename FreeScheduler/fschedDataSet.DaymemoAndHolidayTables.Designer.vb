Partial Public Class fschedDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_DaymemoDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_DaymemoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_DaymemoDataTable = CType(MyBase.Clone,T_DaymemoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_DaymemoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnf_id = MyBase.Columns("f_id")
            Me.columnf_년월일 = MyBase.Columns("f_년월일")
            Me.columnf_일메모 = MyBase.Columns("f_일메모")
            Me.columnf_입력일시 = MyBase.Columns("f_입력일시")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnf_id = New Global.System.Data.DataColumn("f_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_id)
            Me.columnf_년월일 = New Global.System.Data.DataColumn("f_년월일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_년월일)
            Me.columnf_일메모 = New Global.System.Data.DataColumn("f_일메모", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_일메모)
            Me.columnf_입력일시 = New Global.System.Data.DataColumn("f_입력일시", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_입력일시)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnf_id}, true))
            Me.columnf_id.AutoIncrement = true
            Me.columnf_id.AutoIncrementSeed = -1
            Me.columnf_id.AutoIncrementStep = -1
            Me.columnf_id.AllowDBNull = false
            Me.columnf_id.Unique = true
            Me.columnf_년월일.MaxLength = 10
            Me.columnf_일메모.MaxLength = 536870910
            Me.columnf_입력일시.MaxLength = 16
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_DaymemoRow() As T_DaymemoRow
            Return CType(Me.NewRow,T_DaymemoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_DaymemoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_DaymemoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_DaymemoRowChangedEvent) Is Nothing) Then
                RaiseEvent T_DaymemoRowChanged(Me, New T_DaymemoRowChangeEvent(CType(e.Row,T_DaymemoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_DaymemoRowChangingEvent) Is Nothing) Then
                RaiseEvent T_DaymemoRowChanging(Me, New T_DaymemoRowChangeEvent(CType(e.Row,T_DaymemoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_DaymemoRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_DaymemoRowDeleted(Me, New T_DaymemoRowChangeEvent(CType(e.Row,T_DaymemoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_DaymemoRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_DaymemoRowDeleting(Me, New T_DaymemoRowChangeEvent(CType(e.Row,T_DaymemoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_DaymemoRow(ByVal row As T_DaymemoRow)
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
            attribute2.FixedValue = "T_DaymemoDataTable"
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
    Partial Public Class T_HolidayDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_HolidayRow)
        
        Private columnf_id As Global.System.Data.DataColumn
        
        Private columnf_년월일 As Global.System.Data.DataColumn
        
        Private columnf_시분초 As Global.System.Data.DataColumn
        
        Private columnf_특기내용 As Global.System.Data.DataColumn
        
        Private columnf_음력 As Global.System.Data.DataColumn
        
        Private columnf_반복 As Global.System.Data.DataColumn
        
        Private columnf_주순서 As Global.System.Data.DataColumn
        
        Private columnf_요일 As Global.System.Data.DataColumn
        
        Private columnf_카테고리 As Global.System.Data.DataColumn
        
        Private columnf_이전예고일 As Global.System.Data.DataColumn
        
        Private columnf_이후예고일 As Global.System.Data.DataColumn
        
        Private columnf_특기연결1 As Global.System.Data.DataColumn
        
        Private columnf_특기연결2 As Global.System.Data.DataColumn
        
        Private columnf_주년표시 As Global.System.Data.DataColumn
        
        Private columnf_알람구분 As Global.System.Data.DataColumn
        
        Private columnf_글자색 As Global.System.Data.DataColumn
        
        Private columnf_글자굵게 As Global.System.Data.DataColumn
        
        Private columnf_알람예고일 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T_Holiday"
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
        Public ReadOnly Property f_년월일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_년월일
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_시분초Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_시분초
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_특기내용Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_특기내용
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_음력Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_음력
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_반복Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_반복
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_주순서Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_주순서
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_요일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_요일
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
        Public ReadOnly Property f_이전예고일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_이전예고일
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_이후예고일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_이후예고일
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_특기연결1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_특기연결1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_특기연결2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_특기연결2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_주년표시Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_주년표시
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_알람구분Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_알람구분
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
        Public ReadOnly Property f_글자굵게Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_글자굵게
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_알람예고일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_알람예고일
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_HolidayRow
            Get
                Return CType(Me.Rows(index),T_HolidayRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_HolidayRowChanging As T_HolidayRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_HolidayRowChanged As T_HolidayRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_HolidayRowDeleting As T_HolidayRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_HolidayRowDeleted As T_HolidayRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT_HolidayRow(ByVal row As T_HolidayRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT_HolidayRow( _
                    ByVal f_년월일 As String,  _
                    ByVal f_시분초 As String,  _
                    ByVal f_특기내용 As String,  _
                    ByVal f_음력 As String,  _
                    ByVal f_반복 As String,  _
                    ByVal f_주순서 As String,  _
                    ByVal f_요일 As String,  _
                    ByVal f_카테고리 As String,  _
                    ByVal f_이전예고일 As String,  _
                    ByVal f_이후예고일 As String,  _
                    ByVal f_특기연결1 As String,  _
                    ByVal f_특기연결2 As String,  _
                    ByVal f_주년표시 As String,  _
                    ByVal f_알람구분 As String,  _
                    ByVal f_글자색 As String,  _
                    ByVal f_글자굵게 As String,  _
                    ByVal f_알람예고일 As String) As T_HolidayRow
            Dim rowT_HolidayRow As T_HolidayRow = CType(Me.NewRow,T_HolidayRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, f_년월일, f_시분초, f_특기내용, f_음력, f_반복, f_주순서, f_요일, f_카테고리, f_이전예고일, f_이후예고일, f_특기연결1, f_특기연결2, f_주년표시, f_알람구분, f_글자색, f_글자굵게, f_알람예고일}
            rowT_HolidayRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_HolidayRow)
            Return rowT_HolidayRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByf_id(ByVal f_id As Integer) As T_HolidayRow
            Return CType(Me.Rows.Find(New Object() {f_id}),T_HolidayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_HolidayDataTable = CType(MyBase.Clone,T_HolidayDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_HolidayDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnf_id = MyBase.Columns("f_id")
            Me.columnf_년월일 = MyBase.Columns("f_년월일")
            Me.columnf_시분초 = MyBase.Columns("f_시분초")
            Me.columnf_특기내용 = MyBase.Columns("f_특기내용")
            Me.columnf_음력 = MyBase.Columns("f_음력")
            Me.columnf_반복 = MyBase.Columns("f_반복")
            Me.columnf_주순서 = MyBase.Columns("f_주순서")
            Me.columnf_요일 = MyBase.Columns("f_요일")
            Me.columnf_카테고리 = MyBase.Columns("f_카테고리")
            Me.columnf_이전예고일 = MyBase.Columns("f_이전예고일")
            Me.columnf_이후예고일 = MyBase.Columns("f_이후예고일")
            Me.columnf_특기연결1 = MyBase.Columns("f_특기연결1")
            Me.columnf_특기연결2 = MyBase.Columns("f_특기연결2")
            Me.columnf_주년표시 = MyBase.Columns("f_주년표시")
            Me.columnf_알람구분 = MyBase.Columns("f_알람구분")
            Me.columnf_글자색 = MyBase.Columns("f_글자색")
            Me.columnf_글자굵게 = MyBase.Columns("f_글자굵게")
            Me.columnf_알람예고일 = MyBase.Columns("f_알람예고일")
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
            Me.columnf_특기내용 = New Global.System.Data.DataColumn("f_특기내용", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_특기내용)
            Me.columnf_음력 = New Global.System.Data.DataColumn("f_음력", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_음력)
            Me.columnf_반복 = New Global.System.Data.DataColumn("f_반복", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_반복)
            Me.columnf_주순서 = New Global.System.Data.DataColumn("f_주순서", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_주순서)
            Me.columnf_요일 = New Global.System.Data.DataColumn("f_요일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_요일)
            Me.columnf_카테고리 = New Global.System.Data.DataColumn("f_카테고리", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_카테고리)
            Me.columnf_이전예고일 = New Global.System.Data.DataColumn("f_이전예고일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_이전예고일)
            Me.columnf_이후예고일 = New Global.System.Data.DataColumn("f_이후예고일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_이후예고일)
            Me.columnf_특기연결1 = New Global.System.Data.DataColumn("f_특기연결1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_특기연결1)
            Me.columnf_특기연결2 = New Global.System.Data.DataColumn("f_특기연결2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_특기연결2)
            Me.columnf_주년표시 = New Global.System.Data.DataColumn("f_주년표시", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_주년표시)
            Me.columnf_알람구분 = New Global.System.Data.DataColumn("f_알람구분", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_알람구분)
            Me.columnf_글자색 = New Global.System.Data.DataColumn("f_글자색", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_글자색)
            Me.columnf_글자굵게 = New Global.System.Data.DataColumn("f_글자굵게", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_글자굵게)
            Me.columnf_알람예고일 = New Global.System.Data.DataColumn("f_알람예고일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_알람예고일)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnf_id}, true))
            Me.columnf_id.AutoIncrement = true
            Me.columnf_id.AutoIncrementSeed = -1
            Me.columnf_id.AutoIncrementStep = -1
            Me.columnf_id.AllowDBNull = false
            Me.columnf_id.Unique = true
            Me.columnf_년월일.MaxLength = 10
            Me.columnf_시분초.MaxLength = 10
            Me.columnf_특기내용.MaxLength = 100
            Me.columnf_음력.MaxLength = 2
            Me.columnf_반복.MaxLength = 2
            Me.columnf_주순서.MaxLength = 2
            Me.columnf_요일.MaxLength = 2
            Me.columnf_카테고리.MaxLength = 10
            Me.columnf_이전예고일.MaxLength = 10
            Me.columnf_이후예고일.MaxLength = 10
            Me.columnf_특기연결1.MaxLength = 30
            Me.columnf_특기연결2.MaxLength = 30
            Me.columnf_주년표시.MaxLength = 2
            Me.columnf_알람구분.MaxLength = 10
            Me.columnf_글자색.MaxLength = 20
            Me.columnf_글자굵게.MaxLength = 2
            Me.columnf_알람예고일.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_HolidayRow() As T_HolidayRow
            Return CType(Me.NewRow,T_HolidayRow)
        End Function
        
    End Class
    
End Class
