' Completion delegates and event arguments of the asynchronous calls of this web reference's client.
Namespace alvirioGipuzkoaServiceOpIntracomunitarias

    ''' <summary>
    ''' A handler with this signature receives the args below when the asynchronous call ends,
    ''' whether the call succeeded, failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLRDetOperacionIntracomunitariaCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLRDetOperacionIntracomunitariaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLRDetOperacionIntracomunitariaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' This holds the output values of the finished call; Result reads only the first element.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly builds these args. The
        ''' exception, cancelled and userState arguments go to the base class, which exposes them as
        ''' Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLROComunitariasType
            Get
                ' This throws InvalidOperationException if the call was cancelled, or a
                ' TargetInvocationException wrapping Error if it failed. A handler should test
                ' e.Cancelled and e.Error before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast directly to the response type; an element of any other type
                ' makes CType throw an InvalidCastException.
                Return CType(Me.results(0),RespuestaLROComunitariasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This delegate pairs with the args class below, whose Result is typed as
    ''' RespuestaLRBajaOComunitariasType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AnulacionLRDetOperacionIntracomunitariaCompletedEventHandler(ByVal sender As Object, ByVal e As AnulacionLRDetOperacionIntracomunitariaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AnulacionLRDetOperacionIntracomunitariaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRBajaOComunitariasType
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing is cached, so each read of Result repeats the check above and the cast
                ' of element 0.
                Return CType(Me.results(0),RespuestaLRBajaOComunitariasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This delegate pairs with the args class below, whose Result carries the query response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRDetOperacionIntracomunitariaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRDetOperacionIntracomunitariaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRDetOperacionIntracomunitariaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaLRDetOperIntracomunitariasType
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other args classes, the cast runs only after the check passes, so a
                ' failed query surfaces its error instead of a cast failure.
                Return CType(Me.results(0),RespuestaConsultaLRDetOperIntracomunitariasType)
            End Get
        End Property
    End Class

End Namespace
