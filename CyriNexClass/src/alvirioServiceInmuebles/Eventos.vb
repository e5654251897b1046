' Completion delegates and event arguments of the asynchronous calls of this web reference's client.
Namespace alvirioServiceInmuebles

    ''' <summary>
    ''' This is the handler signature for the completion event of the asynchronous submission call.
    ''' Check e.Error and e.Cancelled before reading e.Result, because Result throws in both cases.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLRInmueblesAdicionalesCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLRInmueblesAdicionalesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLRInmueblesAdicionalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the return values of the finished call as passed to the constructor. Only element
        ''' 0 is ever read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly creates these arguments. The
        ''' exception, cancellation flag and user state go to the base class, which exposes them as
        ''' Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRInmueblesType
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, and
                ' InvalidOperationException when it was cancelled. The cast below therefore runs
                ' only after a normal completion.
                Me.RaiseExceptionIfNecessary
                ' Assumes element 0 holds the response. A value of another type raises
                ' InvalidCastException, while Nothing is returned as Nothing.
                Return CType(Me.results(0),RespuestaLRInmueblesType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Follows the same pattern as the submission arguments above, but for the query call. Its
    ''' Result is typed as the query response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRInmueblesAdicionalesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRInmueblesAdicionalesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRInmueblesAdicionalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaInmueblesAdicionalesType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaInmueblesAdicionalesType)
            End Get
        End Property
    End Class

End Namespace
