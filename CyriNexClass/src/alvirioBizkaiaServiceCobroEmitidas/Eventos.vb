' Completion delegates and event arguments of the asynchronous calls of this web reference's client.
Namespace alvirioBizkaiaServiceCobroEmitidas

    ''' <summary>
    ''' Handlers of SuministroLRCobrosEmitidasCompleted must match this signature; the proxy raises
    ''' that event with itself as sender and an args object built from the finished call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLRCobrosEmitidasCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLRCobrosEmitidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLRCobrosEmitidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the object array the SOAP call completed with; element 0 is the deserialized
        ''' response, and it is read only through Result.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRCobrosEmitidasType
            Get
                ' Throws before indexing when the call failed or was cancelled:
                ' AsyncCompletedEventArgs wraps Error in a TargetInvocationException and reports
                ' cancellation with InvalidOperationException, so results(0) is reached only after
                ' a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaLRCobrosEmitidasType)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRCobrosEmitidasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRCobrosEmitidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRCobrosEmitidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaCobrosType
            Get
                ' Same guard as the submission result, so handlers should check Error and
                ' Cancelled first or catch what this getter throws.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaCobrosType)
            End Get
        End Property
    End Class

End Namespace
