' Completion delegates and event arguments of the asynchronous calls of this web reference's client.
Namespace alvirioGipuzkoaServiceFactRecibidas

    ''' <summary>
    ''' Signature of the handlers that the proxy's SuministroLRFacturasRecibidasCompleted event
    ''' calls after a SuministroLRFacturasRecibidasAsync call ends; sender is the proxy instance and
    ''' e carries the outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLRFacturasRecibidasCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLRFacturasRecibidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLRFacturasRecibidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw results array taken from InvokeCompletedEventArgs.Results by the proxy; index 0
        ''' holds the deserialized reply when the call succeeded.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can build it, which in practice is the proxy's
        ''' completion callback; exception, cancelled and userState go to AsyncCompletedEventArgs,
        ''' which then exposes them through Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRFRecibidasType
            Get
                ' Throws if the call failed or was cancelled: a TargetInvocationException wraps
                ' Error, and a cancel gives an InvalidOperationException. Handlers should
                ' therefore test e.Error and e.Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' The operation has a single bare reply element, so the reply object sits at index
                ' 0; the cast fails with InvalidCastException if that slot holds another type.
                Return CType(Me.results(0),RespuestaLRFRecibidasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for AnulacionLRFacturasRecibidasCompleted; it works the same way as the
    ''' SuministroLRFacturasRecibidas pair above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AnulacionLRFacturasRecibidasCompletedEventHandler(ByVal sender As Object, ByVal e As AnulacionLRFacturasRecibidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AnulacionLRFacturasRecibidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRBajaFRecibidasType
            Get
                ' As with the other Result getters, reading this after a failed or cancelled
                ' annulment throws instead of returning Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaLRBajaFRecibidasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the completion event of ConsultaLRFacturasRecibidasAsync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRFacturasRecibidasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRFacturasRecibidasCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRFacturasRecibidasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaLRFacturasRecibidasType
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast target must match the return type of the synchronous
                ' ConsultaLRFacturasRecibidas method, since both read the same reply element.
                Return CType(Me.results(0),RespuestaConsultaLRFacturasRecibidasType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for ConsultaLRFactInformadasProveedorCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRFactInformadasProveedorCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRFactInformadasProveedorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRFactInformadasProveedorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaLRFactInformadasProveedorType
            Get
                Me.RaiseExceptionIfNecessary
                ' The proxy passes the results array through unchanged, so index 0 is the reply
                ' object or the cast fails.
                Return CType(Me.results(0),RespuestaConsultaLRFactInformadasProveedorType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the grouped supplier query's completion event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRFactInformadasAgrupadasProveedorCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRFactInformadasAgrupadasProveedorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRFactInformadasAgrupadasProveedorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The result type differs from the non-grouped query: it is
        ''' RespuestaConsultaLRFactInformadasAgrupadasProveedorType, read from its own reply
        ''' element.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaConsultaLRFactInformadasAgrupadasProveedorType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaLRFactInformadasAgrupadasProveedorType)
            End Get
        End Property
    End Class

End Namespace
