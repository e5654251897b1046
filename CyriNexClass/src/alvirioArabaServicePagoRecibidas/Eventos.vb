' Completion delegates and event arguments of the asynchronous calls of this web reference's client.
Namespace alvirioArabaServicePagoRecibidas

    ''' <summary>
    ''' Handler signature for a completed asynchronous submission call; e carries the result, the
    ''' error or the cancellation flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLRPagosRecibidasCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLRPagosRecibidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLRPagosRecibidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Return values of the finished call as handed in by the client; only the first element is
        ''' read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly builds these arguments. The exception and
        ''' cancelled values go to the base class, which Result checks first.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRPagosRecibidasType
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled, so results is never read after
                ' a failure.
                Me.RaiseExceptionIfNecessary
                ' The first return value holds the response; CType throws if it is another type.
                Return CType(Me.results(0),RespuestaLRPagosRecibidasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern as above, for the query call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRPagosRecibidasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRPagosRecibidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRPagosRecibidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaPagosType
            Get
                ' As in the submission case, the failure check guards the read of results(0).
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaPagosType)
            End Get
        End Property
    End Class

End Namespace
