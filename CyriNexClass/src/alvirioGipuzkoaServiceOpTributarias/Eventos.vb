' Completion delegates and event arguments of the asynchronous calls of this web reference's client.
Namespace alvirioGipuzkoaServiceOpTributarias

    ''' <summary>
    ''' Handler signature for SuministroLRCobrosMetalicoCompleted on alvirioService. The sender is
    ''' the client that ran the call, and e holds the outcome of that one call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLRCobrosMetalicoCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLRCobrosMetalicoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLRCobrosMetalicoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Array handed over from InvokeCompletedEventArgs.Results. Result reads only element 0,
        ''' the response body of the operation.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Declared Friend, so only code in this assembly creates these; in practice that is the
        ''' client's completion callback. The exception, cancelled and userState arguments go to the
        ''' base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference with no length check. The array is touched only later, inside
            ' Result.
            Me.results = results
        End Sub

        ''' <summary>
        ''' Typed response of an asynchronous SuministroLRCobrosMetalico call. Check e.Error and
        ''' e.Cancelled first, or expect this getter to throw.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaLRIMetalicoType
            Get
                ' Must come before the indexing. If the call failed, this throws a
                ' TargetInvocationException that wraps Error. If the call was cancelled, it throws
                ' an InvalidOperationException. In both cases the results array is never read.
                Me.RaiseExceptionIfNecessary
                ' CType on a reference type: a Nothing element comes back as Nothing, and an
                ' element of another type raises InvalidCastException.
                Return CType(Me.results(0),RespuestaLRIMetalicoType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for AnulacionLRCobrosMetalicoCompleted. It receives the args class below, which is
    ''' built the same way as the one above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AnulacionLRCobrosMetalicoCompletedEventHandler(ByVal sender As Object, ByVal e As AnulacionLRCobrosMetalicoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AnulacionLRCobrosMetalicoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Filled from the completed asynchronous AnulacionLRCobrosMetalico invoke; only index 0 is
        ''' read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Takes its four arguments in the order results, error, cancelled, state. That is the
        ''' order in which OnAnulacionLRCobrosMetalicoOperationCompleted passes them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRBajaIMetalicoType
            Get
                ' Throws on failure or cancellation before the array is read, so a failed call
                ' never reaches the indexing below.
                Me.RaiseExceptionIfNecessary
                ' Yields a RespuestaLRBajaIMetalicoType. Reading it twice repeats the check and
                ' the cast but returns the same object.
                Return CType(Me.results(0),RespuestaLRBajaIMetalicoType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for ConsultaLRCobrosMetalicoCompleted. The client's completion callback raises it
    ''' when handlers are attached, whatever the outcome of the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRCobrosMetalicoCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRCobrosMetalicoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRCobrosMetalicoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Response array of the query call; element 0 is a RespuestaConsultaLRCobrosMetalicoType.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaConsultaLRCobrosMetalicoType
            Get
                ' Same guard as the other Result getters: an error or a cancellation becomes an
                ' exception here, not a Nothing result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaLRCobrosMetalicoType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for SuministroLRAgenciasViajesCompleted; the sender is the alvirioService instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLRAgenciasViajesCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLRAgenciasViajesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLRAgenciasViajesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Stores only the array itself. The error, cancellation flag and state live in the base
        ''' AsyncCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaLRAgenciasViajesType
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the RespuestaLRAgenciasViajesType deserialized from the SOAP body.
                Return CType(Me.results(0),RespuestaLRAgenciasViajesType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for AnulacionLRAgenciasViajesCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AnulacionLRAgenciasViajesCompletedEventHandler(ByVal sender As Object, ByVal e As AnulacionLRAgenciasViajesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AnulacionLRAgenciasViajesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Response of the AnulacionLRAgenciasViajes call, a RespuestaLRBajaAgenciasViajesType. It
        ''' throws if e.Error is set or e.Cancelled is True.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaLRBajaAgenciasViajesType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaLRBajaAgenciasViajesType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for ConsultaLRAgenciasViajesCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLRAgenciasViajesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLRAgenciasViajesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLRAgenciasViajesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Read this inside the handler or after it. The getter does no waiting; it only reports
        ''' the outcome already stored.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaConsultaLRAgenciasViajesType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaLRAgenciasViajesType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for SuministroLROperacionesSegurosCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SuministroLROperacionesSegurosCompletedEventHandler(ByVal sender As Object, ByVal e As SuministroLROperacionesSegurosCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SuministroLROperacionesSegurosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the RespuestaLROperacionesSegurosType from element 0, guarded like the getters
        ''' above.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaLROperacionesSegurosType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaLROperacionesSegurosType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for AnulacionLROperacionesSegurosCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AnulacionLROperacionesSegurosCompletedEventHandler(ByVal sender As Object, ByVal e As AnulacionLROperacionesSegurosCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AnulacionLROperacionesSegurosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the RespuestaLRBajaOperacionesSegurosType result. When the call failed, the
        ''' exception thrown here carries the original failure as its InnerException.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaLRBajaOperacionesSegurosType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaLRBajaOperacionesSegurosType)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for ConsultaLROperacionesSegurosCompleted, the ninth completion delegate here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ConsultaLROperacionesSegurosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLROperacionesSegurosCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaLROperacionesSegurosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Gives the RespuestaConsultaLROperacionesSegurosType answer. As with the others, a cast
        ''' failure surfaces as InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaConsultaLROperacionesSegurosType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaConsultaLROperacionesSegurosType)
            End Get
        End Property
    End Class

End Namespace
