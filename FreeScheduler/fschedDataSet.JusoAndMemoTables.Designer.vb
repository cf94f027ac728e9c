Option Strict Off
Option Explicit On

Partial Public Class fschedDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_JusoDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_JusoRow)
        
        Private columnf_id As Global.System.Data.DataColumn
        
        Private columnf_그룹 As Global.System.Data.DataColumn
        
        Private columnf_성명 As Global.System.Data.DataColumn
        
        Private columnf_직책 As Global.System.Data.DataColumn
        
        Private columnf_회사명 As Global.System.Data.DataColumn
        
        Private columnf_부서 As Global.System.Data.DataColumn
        
        Private columnf_회사전화 As Global.System.Data.DataColumn
        
        Private columnf_자택전화 As Global.System.Data.DataColumn
        
        Private columnf_휴대폰 As Global.System.Data.DataColumn
        
        Private columnf_팩스 As Global.System.Data.DataColumn
        
        Private columnf_홈페이지 As Global.System.Data.DataColumn
        
        Private columnf_이메일 As Global.System.Data.DataColumn
        
        Private columnf_생일 As Global.System.Data.DataColumn
        
        Private columnf_기념일 As Global.System.Data.DataColumn
        
        Private columnf_회사우편 As Global.System.Data.DataColumn
        
        Private columnf_회사주소1 As Global.System.Data.DataColumn
        
        Private columnf_회사주소2 As Global.System.Data.DataColumn
        
        Private columnf_자택우편 As Global.System.Data.DataColumn
        
        Private columnf_자택주소1 As Global.System.Data.DataColumn
        
        Private columnf_자택주소2 As Global.System.Data.DataColumn
        
        Private columnf_사용자1 As Global.System.Data.DataColumn
        
        Private columnf_사용자2 As Global.System.Data.DataColumn
        
        Private columnf_사용자3 As Global.System.Data.DataColumn
        
        Private columnf_사용자4 As Global.System.Data.DataColumn
        
        Private columnf_사용자5 As Global.System.Data.DataColumn
        
        Private columnf_사용자6 As Global.System.Data.DataColumn
        
        Private columnf_생일음력 As Global.System.Data.DataColumn
        
        Private columnf_기념일음력 As Global.System.Data.DataColumn
        
        Private columnf_라벨인쇄회사 As Global.System.Data.DataColumn
        
        Private columnf_라벨인쇄존칭 As Global.System.Data.DataColumn
        
        Private columnf_메모 As Global.System.Data.DataColumn
        
        Private columnf_사진주소 As Global.System.Data.DataColumn
        
        Private columnf_입력일 As Global.System.Data.DataColumn
        
        Private columnf_수정일 As Global.System.Data.DataColumn
        
        Private columnf_주소전환회사 As Global.System.Data.DataColumn
        
        Private columnf_특기연결1 As Global.System.Data.DataColumn
        
        Private columnf_특기연결2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnf_id = MyBase.Columns("f_id")
            Me.columnf_그룹 = MyBase.Columns("f_그룹")
            Me.columnf_성명 = MyBase.Columns("f_성명")
            Me.columnf_직책 = MyBase.Columns("f_직책")
            Me.columnf_회사명 = MyBase.Columns("f_회사명")
            Me.columnf_부서 = MyBase.Columns("f_부서")
            Me.columnf_회사전화 = MyBase.Columns("f_회사전화")
            Me.columnf_자택전화 = MyBase.Columns("f_자택전화")
            Me.columnf_휴대폰 = MyBase.Columns("f_휴대폰")
            Me.columnf_팩스 = MyBase.Columns("f_팩스")
            Me.columnf_홈페이지 = MyBase.Columns("f_홈페이지")
            Me.columnf_이메일 = MyBase.Columns("f_이메일")
            Me.columnf_생일 = MyBase.Columns("f_생일")
            Me.columnf_기념일 = MyBase.Columns("f_기념일")
            Me.columnf_회사우편 = MyBase.Columns("f_회사우편")
            Me.columnf_회사주소1 = MyBase.Columns("f_회사주소1")
            Me.columnf_회사주소2 = MyBase.Columns("f_회사주소2")
            Me.columnf_자택우편 = MyBase.Columns("f_자택우편")
            Me.columnf_자택주소1 = MyBase.Columns("f_자택주소1")
            Me.columnf_자택주소2 = MyBase.Columns("f_자택주소2")
            Me.columnf_사용자1 = MyBase.Columns("f_사용자1")
            Me.columnf_사용자2 = MyBase.Columns("f_사용자2")
            Me.columnf_사용자3 = MyBase.Columns("f_사용자3")
            Me.columnf_사용자4 = MyBase.Columns("f_사용자4")
            Me.columnf_사용자5 = MyBase.Columns("f_사용자5")
            Me.columnf_사용자6 = MyBase.Columns("f_사용자6")
            Me.columnf_생일음력 = MyBase.Columns("f_생일음력")
            Me.columnf_기념일음력 = MyBase.Columns("f_기념일음력")
            Me.columnf_라벨인쇄회사 = MyBase.Columns("f_라벨인쇄회사")
            Me.columnf_라벨인쇄존칭 = MyBase.Columns("f_라벨인쇄존칭")
            Me.columnf_메모 = MyBase.Columns("f_메모")
            Me.columnf_사진주소 = MyBase.Columns("f_사진주소")
            Me.columnf_입력일 = MyBase.Columns("f_입력일")
            Me.columnf_수정일 = MyBase.Columns("f_수정일")
            Me.columnf_주소전환회사 = MyBase.Columns("f_주소전환회사")
            Me.columnf_특기연결1 = MyBase.Columns("f_특기연결1")
            Me.columnf_특기연결2 = MyBase.Columns("f_특기연결2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnf_id = New Global.System.Data.DataColumn("f_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_id)
            Me.columnf_그룹 = New Global.System.Data.DataColumn("f_그룹", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_그룹)
            Me.columnf_성명 = New Global.System.Data.DataColumn("f_성명", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_성명)
            Me.columnf_직책 = New Global.System.Data.DataColumn("f_직책", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_직책)
            Me.columnf_회사명 = New Global.System.Data.DataColumn("f_회사명", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사명)
            Me.columnf_부서 = New Global.System.Data.DataColumn("f_부서", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_부서)
            Me.columnf_회사전화 = New Global.System.Data.DataColumn("f_회사전화", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사전화)
            Me.columnf_자택전화 = New Global.System.Data.DataColumn("f_자택전화", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_자택전화)
            Me.columnf_휴대폰 = New Global.System.Data.DataColumn("f_휴대폰", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_휴대폰)
            Me.columnf_팩스 = New Global.System.Data.DataColumn("f_팩스", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_팩스)
            Me.columnf_홈페이지 = New Global.System.Data.DataColumn("f_홈페이지", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_홈페이지)
            Me.columnf_이메일 = New Global.System.Data.DataColumn("f_이메일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_이메일)
            Me.columnf_생일 = New Global.System.Data.DataColumn("f_생일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_생일)
            Me.columnf_기념일 = New Global.System.Data.DataColumn("f_기념일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_기념일)
            Me.columnf_회사우편 = New Global.System.Data.DataColumn("f_회사우편", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사우편)
            Me.columnf_회사주소1 = New Global.System.Data.DataColumn("f_회사주소1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사주소1)
            Me.columnf_회사주소2 = New Global.System.Data.DataColumn("f_회사주소2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사주소2)
            Me.columnf_자택우편 = New Global.System.Data.DataColumn("f_자택우편", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_자택우편)
            Me.columnf_자택주소1 = New Global.System.Data.DataColumn("f_자택주소1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_자택주소1)
            Me.columnf_자택주소2 = New Global.System.Data.DataColumn("f_자택주소2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_자택주소2)
            Me.columnf_사용자1 = New Global.System.Data.DataColumn("f_사용자1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자1)
            Me.columnf_사용자2 = New Global.System.Data.DataColumn("f_사용자2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자2)
            Me.columnf_사용자3 = New Global.System.Data.DataColumn("f_사용자3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자3)
            Me.columnf_사용자4 = New Global.System.Data.DataColumn("f_사용자4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자4)
            Me.columnf_사용자5 = New Global.System.Data.DataColumn("f_사용자5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자5)
            Me.columnf_사용자6 = New Global.System.Data.DataColumn("f_사용자6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자6)
            Me.columnf_생일음력 = New Global.System.Data.DataColumn("f_생일음력", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_생일음력)
            Me.columnf_기념일음력 = New Global.System.Data.DataColumn("f_기념일음력", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_기념일음력)
            Me.columnf_라벨인쇄회사 = New Global.System.Data.DataColumn("f_라벨인쇄회사", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_라벨인쇄회사)
            Me.columnf_라벨인쇄존칭 = New Global.System.Data.DataColumn("f_라벨인쇄존칭", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_라벨인쇄존칭)
            Me.columnf_메모 = New Global.System.Data.DataColumn("f_메모", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_메모)
            Me.columnf_사진주소 = New Global.System.Data.DataColumn("f_사진주소", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사진주소)
            Me.columnf_입력일 = New Global.System.Data.DataColumn("f_입력일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_입력일)
            Me.columnf_수정일 = New Global.System.Data.DataColumn("f_수정일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_수정일)
            Me.columnf_주소전환회사 = New Global.System.Data.DataColumn("f_주소전환회사", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_주소전환회사)
            Me.columnf_특기연결1 = New Global.System.Data.DataColumn("f_특기연결1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_특기연결1)
            Me.columnf_특기연결2 = New Global.System.Data.DataColumn("f_특기연결2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_특기연결2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnf_id}, true))
            Me.columnf_id.AutoIncrement = true
            Me.columnf_id.AutoIncrementSeed = -1
            Me.columnf_id.AutoIncrementStep = -1
            Me.columnf_id.AllowDBNull = false
            Me.columnf_id.Unique = true
            Me.columnf_그룹.MaxLength = 12
            Me.columnf_성명.MaxLength = 35
            Me.columnf_직책.MaxLength = 40
            Me.columnf_회사명.MaxLength = 50
            Me.columnf_부서.MaxLength = 30
            Me.columnf_회사전화.MaxLength = 30
            Me.columnf_자택전화.MaxLength = 30
            Me.columnf_휴대폰.MaxLength = 30
            Me.columnf_팩스.MaxLength = 30
            Me.columnf_홈페이지.MaxLength = 240
            Me.columnf_이메일.MaxLength = 50
            Me.columnf_생일.MaxLength = 12
            Me.columnf_기념일.MaxLength = 12
            Me.columnf_회사우편.MaxLength = 12
            Me.columnf_회사주소1.MaxLength = 80
            Me.columnf_회사주소2.MaxLength = 80
            Me.columnf_자택우편.MaxLength = 12
            Me.columnf_자택주소1.MaxLength = 80
            Me.columnf_자택주소2.MaxLength = 80
            Me.columnf_사용자1.MaxLength = 80
            Me.columnf_사용자2.MaxLength = 80
            Me.columnf_사용자3.MaxLength = 50
            Me.columnf_사용자4.MaxLength = 50
            Me.columnf_사용자5.MaxLength = 50
            Me.columnf_사용자6.MaxLength = 50
            Me.columnf_생일음력.MaxLength = 2
            Me.columnf_기념일음력.MaxLength = 2
            Me.columnf_라벨인쇄회사.MaxLength = 2
            Me.columnf_라벨인쇄존칭.MaxLength = 20
            Me.columnf_메모.MaxLength = 536870910
            Me.columnf_사진주소.MaxLength = 200
            Me.columnf_입력일.MaxLength = 12
            Me.columnf_수정일.MaxLength = 12
            Me.columnf_주소전환회사.MaxLength = 2
            Me.columnf_특기연결1.MaxLength = 30
            Me.columnf_특기연결2.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_JusoRow() As T_JusoRow
            Return CType(Me.NewRow,T_JusoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_JusoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_JusoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_JusoRowChangedEvent) Is Nothing) Then
                RaiseEvent T_JusoRowChanged(Me, New T_JusoRowChangeEvent(CType(e.Row,T_JusoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_JusoRowChangingEvent) Is Nothing) Then
                RaiseEvent T_JusoRowChanging(Me, New T_JusoRowChangeEvent(CType(e.Row,T_JusoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_JusoRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_JusoRowDeleted(Me, New T_JusoRowChangeEvent(CType(e.Row,T_JusoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_JusoRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_JusoRowDeleting(Me, New T_JusoRowChangeEvent(CType(e.Row,T_JusoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_JusoRow(ByVal row As T_JusoRow)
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
            attribute2.FixedValue = "T_JusoDataTable"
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
    Partial Public Class T_MemoDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_MemoRow)
        
        Private columnf_id As Global.System.Data.DataColumn
        
        Private columnf_제목 As Global.System.Data.DataColumn
        
        Private columnf_본문 As Global.System.Data.DataColumn
        
        Private columnf_메모철코드 As Global.System.Data.DataColumn
        
        Private columnf_입력일 As Global.System.Data.DataColumn
        
        Private columnf_수정일 As Global.System.Data.DataColumn
        
        Private columnf_비밀글 As Global.System.Data.DataColumn
        
        Private columnf_본문텍스트 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T_Memo"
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
        Public ReadOnly Property f_제목Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_제목
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_본문Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_본문
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_메모철코드Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_메모철코드
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_입력일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_입력일
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_수정일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_수정일
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_비밀글Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_비밀글
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property f_본문텍스트Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_본문텍스트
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_MemoRow
            Get
                Return CType(Me.Rows(index),T_MemoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_MemoRowChanging As T_MemoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_MemoRowChanged As T_MemoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_MemoRowDeleting As T_MemoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_MemoRowDeleted As T_MemoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT_MemoRow(ByVal row As T_MemoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT_MemoRow(ByVal f_제목 As String, ByVal f_본문 As String, ByVal f_메모철코드 As String, ByVal f_입력일 As String, ByVal f_수정일 As String, ByVal f_비밀글 As String, ByVal f_본문텍스트 As String) As T_MemoRow
            Dim rowT_MemoRow As T_MemoRow = CType(Me.NewRow,T_MemoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, f_제목, f_본문, f_메모철코드, f_입력일, f_수정일, f_비밀글, f_본문텍스트}
            rowT_MemoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_MemoRow)
            Return rowT_MemoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByf_id(ByVal f_id As Integer) As T_MemoRow
            Return CType(Me.Rows.Find(New Object() {f_id}),T_MemoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_MemoDataTable = CType(MyBase.Clone,T_MemoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_MemoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnf_id = MyBase.Columns("f_id")
            Me.columnf_제목 = MyBase.Columns("f_제목")
            Me.columnf_본문 = MyBase.Columns("f_본문")
            Me.columnf_메모철코드 = MyBase.Columns("f_메모철코드")
            Me.columnf_입력일 = MyBase.Columns("f_입력일")
            Me.columnf_수정일 = MyBase.Columns("f_수정일")
            Me.columnf_비밀글 = MyBase.Columns("f_비밀글")
            Me.columnf_본문텍스트 = MyBase.Columns("f_본문텍스트")
        End Sub
        
    End Class
    
End Class
