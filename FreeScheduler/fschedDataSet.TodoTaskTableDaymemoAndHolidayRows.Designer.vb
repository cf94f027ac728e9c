Option Strict Off
Option Explicit On

Partial Public Class fschedDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_TodoTaskDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_TodoTaskRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnf_id = MyBase.Columns("f_id")
            Me.columnf_추진내용 = MyBase.Columns("f_추진내용")
            Me.columnf_카테고리 = MyBase.Columns("f_카테고리")
            Me.columnf_시작일시 = MyBase.Columns("f_시작일시")
            Me.columnf_예정일시 = MyBase.Columns("f_예정일시")
            Me.columnf_완료일시 = MyBase.Columns("f_완료일시")
            Me.columnf_글자굵게 = MyBase.Columns("f_글자굵게")
            Me.columnf_글자색 = MyBase.Columns("f_글자색")
            Me.columnf_우선순위 = MyBase.Columns("f_우선순위")
            Me.columnf_상태 = MyBase.Columns("f_상태")
            Me.columnf_링크유무 = MyBase.Columns("f_링크유무")
            Me.columnf_입력일시 = MyBase.Columns("f_입력일시")
            Me.columnf_완료 = MyBase.Columns("f_완료")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnf_id = New Global.System.Data.DataColumn("f_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_id)
            Me.columnf_추진내용 = New Global.System.Data.DataColumn("f_추진내용", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_추진내용)
            Me.columnf_카테고리 = New Global.System.Data.DataColumn("f_카테고리", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_카테고리)
            Me.columnf_시작일시 = New Global.System.Data.DataColumn("f_시작일시", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_시작일시)
            Me.columnf_예정일시 = New Global.System.Data.DataColumn("f_예정일시", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_예정일시)
            Me.columnf_완료일시 = New Global.System.Data.DataColumn("f_완료일시", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_완료일시)
            Me.columnf_글자굵게 = New Global.System.Data.DataColumn("f_글자굵게", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_글자굵게)
            Me.columnf_글자색 = New Global.System.Data.DataColumn("f_글자색", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_글자색)
            Me.columnf_우선순위 = New Global.System.Data.DataColumn("f_우선순위", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_우선순위)
            Me.columnf_상태 = New Global.System.Data.DataColumn("f_상태", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_상태)
            Me.columnf_링크유무 = New Global.System.Data.DataColumn("f_링크유무", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_링크유무)
            Me.columnf_입력일시 = New Global.System.Data.DataColumn("f_입력일시", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_입력일시)
            Me.columnf_완료 = New Global.System.Data.DataColumn("f_완료", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_완료)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnf_id}, true))
            Me.columnf_id.AutoIncrement = true
            Me.columnf_id.AutoIncrementSeed = -1
            Me.columnf_id.AutoIncrementStep = -1
            Me.columnf_id.AllowDBNull = false
            Me.columnf_id.Unique = true
            Me.columnf_추진내용.MaxLength = 536870910
            Me.columnf_카테고리.MaxLength = 12
            Me.columnf_시작일시.MaxLength = 16
            Me.columnf_예정일시.MaxLength = 16
            Me.columnf_완료일시.MaxLength = 16
            Me.columnf_글자굵게.MaxLength = 2
            Me.columnf_글자색.MaxLength = 20
            Me.columnf_우선순위.MaxLength = 2
            Me.columnf_상태.MaxLength = 5
            Me.columnf_링크유무.MaxLength = 2
            Me.columnf_입력일시.MaxLength = 16
            Me.columnf_완료.MaxLength = 2
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_TodoTaskRow() As T_TodoTaskRow
            Return CType(Me.NewRow,T_TodoTaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_TodoTaskRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_TodoTaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_TodoTaskRowChangedEvent) Is Nothing) Then
                RaiseEvent T_TodoTaskRowChanged(Me, New T_TodoTaskRowChangeEvent(CType(e.Row,T_TodoTaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_TodoTaskRowChangingEvent) Is Nothing) Then
                RaiseEvent T_TodoTaskRowChanging(Me, New T_TodoTaskRowChangeEvent(CType(e.Row,T_TodoTaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_TodoTaskRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_TodoTaskRowDeleted(Me, New T_TodoTaskRowChangeEvent(CType(e.Row,T_TodoTaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_TodoTaskRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_TodoTaskRowDeleting(Me, New T_TodoTaskRowChangeEvent(CType(e.Row,T_TodoTaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_TodoTaskRow(ByVal row As T_TodoTaskRow)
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
            attribute2.FixedValue = "T_TodoTaskDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class T_DaymemoRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_Daymemo As T_DaymemoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_Daymemo = CType(Me.Table,T_DaymemoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_id() As Integer
            Get
                Return CType(Me(Me.tableT_Daymemo.f_idColumn),Integer)
            End Get
            Set
                Me(Me.tableT_Daymemo.f_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_년월일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Daymemo.f_년월일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Daymemo' 테이블의 'f_년월일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Daymemo.f_년월일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_일메모() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Daymemo.f_일메모Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Daymemo' 테이블의 'f_일메모' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Daymemo.f_일메모Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_입력일시() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Daymemo.f_입력일시Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Daymemo' 테이블의 'f_입력일시' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Daymemo.f_입력일시Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_년월일Null() As Boolean
            Return Me.IsNull(Me.tableT_Daymemo.f_년월일Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_년월일Null()
            Me(Me.tableT_Daymemo.f_년월일Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_일메모Null() As Boolean
            Return Me.IsNull(Me.tableT_Daymemo.f_일메모Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_일메모Null()
            Me(Me.tableT_Daymemo.f_일메모Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_입력일시Null() As Boolean
            Return Me.IsNull(Me.tableT_Daymemo.f_입력일시Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_입력일시Null()
            Me(Me.tableT_Daymemo.f_입력일시Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T_HolidayRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_Holiday As T_HolidayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_Holiday = CType(Me.Table,T_HolidayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_id() As Integer
            Get
                Return CType(Me(Me.tableT_Holiday.f_idColumn),Integer)
            End Get
            Set
                Me(Me.tableT_Holiday.f_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_년월일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_년월일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_년월일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_년월일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_시분초() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_시분초Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_시분초' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_시분초Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_특기내용() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_특기내용Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_특기내용' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_특기내용Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_음력() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_음력Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_음력' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_음력Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_반복() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_반복Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_반복' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_반복Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_주순서() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_주순서Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_주순서' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_주순서Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_요일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_요일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_요일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_요일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_카테고리() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_카테고리Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_카테고리' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_카테고리Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_이전예고일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_이전예고일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_이전예고일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_이전예고일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_이후예고일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_이후예고일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_이후예고일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_이후예고일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_특기연결1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_특기연결1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_특기연결1' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_특기연결1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_특기연결2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_특기연결2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_특기연결2' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_특기연결2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_주년표시() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_주년표시Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_주년표시' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_주년표시Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_알람구분() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_알람구분Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_알람구분' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_알람구분Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_글자색() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_글자색Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_글자색' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_글자색Column) = value
            End Set
        End Property
        
    End Class
    
End Class
