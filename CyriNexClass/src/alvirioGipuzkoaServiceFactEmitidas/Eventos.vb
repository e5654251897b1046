' Completion delegates and event arguments of the asynchronous calls of this web reference's client.
Namespace alvirioGipuzkoaServiceFactEmitidas

    ''' <summary>
    ''' Handlers with this signature subscribe to
    ''' alvirioService.SuministroLRFacturasEmitidasCompleted. The proxy raises that event from
    ''' OnSuministroLRFacturasEmitidasOperationCompleted once the asynchronous call has finished,
    ''' whether it succeeded, failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLRFacturasEmitidasCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLRFacturasEmitidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLRFacturasEmitidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds InvokeCompletedEventArgs.Results exactly as the proxy received it; index 0 is the
        ''' deserialized response body.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, namely the proxy's completion callback, builds
        ''' these arguments. The base class keeps the error, the cancelled flag and the caller's
        ''' userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading the response always goes through the failure check first, so a handler never
        ''' sees a half-built result from a failed or cancelled call.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaLRFEmitidasType
            Get
                ' If Error is set, this throws a TargetInvocationException that wraps it; if the
                ' call was cancelled, it throws InvalidOperationException. In either case the
                ' results array, which may then be Nothing, is never indexed.
                Me.RaiseExceptionIfNecessary
                ' A Nothing body stays Nothing. An element of any other type raises
                ' InvalidCastException.
                Return CType(Me.results(0),RespuestaLRFEmitidasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same completion contract as above, for the cancellation operation; its Result is the
    ''' cancellation response type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AnulacionLRFacturasEmitidasCompletedEventHandler(ByVal sender As Object, ByVal e As AnulacionLRFacturasEmitidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AnulacionLRFacturasEmitidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' As in the other argument classes, element 0 of this array is the deserialized
        ''' cancellation response.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRBajaFEmitidasType
            Get
                ' The check must stay before the cast, for the same reason as in the class above.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaLRBajaFEmitidasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Signature for handlers of the completion event of the issued-invoices query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRFacturasEmitidasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRFacturasEmitidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRFacturasEmitidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaLRFacturasEmitidasType
            Get
                ' Throws instead of returning when the query failed or was cancelled, so handlers
                ' should read UserState and Error before touching Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaLRFacturasEmitidasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion signature of the per-client query of reported invoices.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRFactInformadasClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRFactInformadasClienteCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRFactInformadasClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaLRFactInformadasClienteType
            Get
                ' Same order as in the other classes: the failure check first, then the cast of
                ' element 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaLRFactInformadasClienteType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion signature of the grouped per-client query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRFactInformadasAgrupadasClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRFactInformadasAgrupadasClienteCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRFactInformadasAgrupadasClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Receives the arguments of the proxy's
        ''' OnConsultaLRFactInformadasAgrupadasClienteOperationCompleted unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaLRFactInformadasAgrupadasClienteType
            Get
                ' The failure check must stay ahead of indexing, because a faulted call may leave
                ' results empty or Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaLRFactInformadasAgrupadasClienteType)
            End Get
        End Property
    End Class

End Namespace
