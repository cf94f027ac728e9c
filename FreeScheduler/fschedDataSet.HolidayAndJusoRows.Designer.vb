Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class fschedDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_HolidayRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_글자굵게() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_글자굵게Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_글자굵게' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_글자굵게Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_알람예고일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Holiday.f_알람예고일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Holiday' 테이블의 'f_알람예고일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Holiday.f_알람예고일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_년월일Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_년월일Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_년월일Null()
            Me(Me.tableT_Holiday.f_년월일Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_시분초Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_시분초Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_시분초Null()
            Me(Me.tableT_Holiday.f_시분초Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_특기내용Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_특기내용Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_특기내용Null()
            Me(Me.tableT_Holiday.f_특기내용Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_음력Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_음력Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_음력Null()
            Me(Me.tableT_Holiday.f_음력Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_반복Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_반복Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_반복Null()
            Me(Me.tableT_Holiday.f_반복Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_주순서Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_주순서Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_주순서Null()
            Me(Me.tableT_Holiday.f_주순서Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_요일Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_요일Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_요일Null()
            Me(Me.tableT_Holiday.f_요일Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_카테고리Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_카테고리Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_카테고리Null()
            Me(Me.tableT_Holiday.f_카테고리Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_이전예고일Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_이전예고일Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_이전예고일Null()
            Me(Me.tableT_Holiday.f_이전예고일Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_이후예고일Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_이후예고일Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_이후예고일Null()
            Me(Me.tableT_Holiday.f_이후예고일Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_특기연결1Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_특기연결1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_특기연결1Null()
            Me(Me.tableT_Holiday.f_특기연결1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_특기연결2Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_특기연결2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_특기연결2Null()
            Me(Me.tableT_Holiday.f_특기연결2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_주년표시Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_주년표시Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_주년표시Null()
            Me(Me.tableT_Holiday.f_주년표시Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_알람구분Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_알람구분Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_알람구분Null()
            Me(Me.tableT_Holiday.f_알람구분Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_글자색Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_글자색Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_글자색Null()
            Me(Me.tableT_Holiday.f_글자색Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_글자굵게Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_글자굵게Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_글자굵게Null()
            Me(Me.tableT_Holiday.f_글자굵게Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isf_알람예고일Null() As Boolean
            Return Me.IsNull(Me.tableT_Holiday.f_알람예고일Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setf_알람예고일Null()
            Me(Me.tableT_Holiday.f_알람예고일Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T_JusoRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_Juso As T_JusoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_Juso = CType(Me.Table,T_JusoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_id() As Integer
            Get
                Return CType(Me(Me.tableT_Juso.f_idColumn),Integer)
            End Get
            Set
                Me(Me.tableT_Juso.f_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_그룹() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_그룹Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_그룹' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_그룹Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_성명() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_성명Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_성명' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_성명Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_직책() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_직책Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_직책' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_직책Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_회사명() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_회사명Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_회사명' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사명Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_부서() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_부서Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_부서' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_부서Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_회사전화() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_회사전화Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_회사전화' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사전화Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_자택전화() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_자택전화Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_자택전화' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_자택전화Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_휴대폰() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_휴대폰Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_휴대폰' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_휴대폰Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_팩스() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_팩스Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_팩스' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_팩스Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_홈페이지() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_홈페이지Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_홈페이지' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_홈페이지Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_이메일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_이메일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_이메일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_이메일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_생일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_생일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_생일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_생일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_기념일() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_기념일Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_기념일' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_기념일Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_회사우편() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_회사우편Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_회사우편' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사우편Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_회사주소1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_회사주소1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_회사주소1' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사주소1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_회사주소2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_회사주소2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_회사주소2' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사주소2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_자택우편() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_자택우편Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_자택우편' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_자택우편Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_자택주소1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_자택주소1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_자택주소1' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_자택주소1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_자택주소2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_자택주소2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_자택주소2' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_자택주소2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property f_사용자1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Juso.f_사용자1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("'T_Juso' 테이블의 'f_사용자1' 열의 값이 DBNull입니다.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_사용자1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
