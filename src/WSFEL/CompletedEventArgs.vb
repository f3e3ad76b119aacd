Namespace WSFEL

    ''' <summary>
    ''' Completion data and handlers of the asynchronous calls of soapHttpEndpoint and
    ''' soapHttpEndpointHttps. Result throws when the call failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class TimbrarCFDICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw output array of the call. Result reads only index 0, and the array reference is
        ''' stored as given, so no copy protects it from later changes by the code that built it.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code inside this assembly can create these arguments. Nothing here
        ''' checks results for Nothing or length, so the code that builds these arguments must put
        ''' the response object at index 0 whenever the call succeeded.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps exception, cancelled and userState as Error, Cancelled and
            ' UserState. RaiseExceptionIfNecessary consults Error and Cancelled, and UserState
            ' returns the caller's token untouched so overlapping calls can be told apart.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The value is not cached: every read repeats the check and the cast below and returns the
        ''' same object from results. Reading it twice is harmless, but no read ever gets past a
        ''' recorded failure.
        ''' </summary>
        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' Error is checked before Cancelled. With an exception present, the getter throws
                ' a TargetInvocationException that wraps it, even if cancelled is also True. With
                ' only cancelled = True, it throws InvalidOperationException. In both cases
                ' results(0) is never touched.
                Me.RaiseExceptionIfNecessary
                ' CType passes Nothing through as Nothing and raises InvalidCastException if
                ' element 0 is of another type. If the array is Nothing or empty, a
                ' NullReferenceException or IndexOutOfRangeException is raised at this point
                ' instead.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern as TimbrarCFDICompletedEventArgs, but the response is cast to
    ''' RespuestaCancelacion. That result type is shared with
    ''' CancelarCFDIConValidacionCompletedEventArgs, so handlers for either call read Result the
    ''' same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class CancelarCFDICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the cancellation call's raw outputs; Result reads only slot 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The Error and Cancelled values recorded here decide whether Result throws. For
            ' example, exception = Nothing with cancelled = False lets Result go straight to the
            ' cast of results(0).
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaCancelacion
            Get
                ' A handler that reads Result without first checking Error and Cancelled must be
                ' ready for the exception raised here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaCancelacion)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This type is distinct from EstatusCancelacionAsincronaCompletedEventArgs below, which casts
    ''' to RespuestaEstatusCancelacionAsincrona. The two are not interchangeable in a handler, even
    ''' though their members are identical apart from the result type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class CancelacionAsincronaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState is whatever object was attached when the call started. It is handed back
            ' through UserState without being inspected or copied.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaCancelacionAsincrona
            Get
                Me.RaiseExceptionIfNecessary
                ' The type at index 0 must match RespuestaCancelacionAsincrona. If it does not,
                ' the InvalidCastException appears when a handler reads Result, not when the
                ' arguments are built.
                Return CType(Me.results(0),RespuestaCancelacionAsincrona)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is a RespuestaEstatusCancelacionAsincrona. The store,
    ''' check and cast steps are identical to those of the other classes here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class EstatusCancelacionAsincronaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' For example, if cancelled = True and exception = Nothing, Result throws
            ' InvalidOperationException even when results(0) already holds a status response.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaEstatusCancelacionAsincrona
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only when Error is Nothing and Cancelled is False.
                Return CType(Me.results(0),RespuestaEstatusCancelacionAsincrona)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' ObtenerPDF shares RespuestaTFD33 as its result type with TimbrarCFDI and six other calls in
    ''' this file. Code that receives a RespuestaTFD33 cannot tell from the type alone which
    ''' operation produced it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ObtenerPDFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Only index 0 is read; any further elements the array holds are ignored by this class.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor stores the state that Result checks; nothing is recalculated
            ' after construction.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                Me.RaiseExceptionIfNecessary
                ' The same RespuestaTFD33 cast as TimbrarCFDICompletedEventArgs, so the two Result
                ' properties return values of one type.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ObtenerAcuseEnvio, again typed as RespuestaTFD33.
    ''' DebuggerStepThroughAttribute makes the debugger step over these members instead of into
    ''' them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ObtenerAcuseEnvioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw outputs of the call, kept by reference until Result casts slot 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' A failed call surfaces here as a TargetInvocationException. Its InnerException
                ' is the exception passed to the constructor.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ObtenerAcuseCancelacion. Despite the cancellation-related name,
    ''' Result is a RespuestaTFD33, not a RespuestaCancelacion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ObtenerAcuseCancelacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Construction cannot fail on bad results, because the array is checked only when Result
        ''' is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 is returned as Nothing without error, so a handler must
                ' test the returned value itself.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for CambiarPassword, whose Result is also a RespuestaTFD33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class CambiarPasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Only same-assembly code can create these arguments, because the constructor is Friend.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only after RaiseExceptionIfNecessary finds no error and no cancellation.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ConsultarComplementoTimbre, typed as RespuestaTFD33 like the two
    ''' timbre lookups that follow.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ConsultarComplementoTimbreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' The check runs on every access, so catching the exception once does not change
                ' what later reads do.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ConsultarTimbrePorReferencia; the Result type is RespuestaTFD33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ConsultarTimbrePorReferenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' If both an error and cancellation are recorded, the error takes precedence and a
                ' TargetInvocationException is thrown.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ConsultarTimbrePorSello, the eighth class in this file whose Result
    ''' is a RespuestaTFD33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ConsultarTimbrePorSelloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ConsultarCreditos; the response at index 0 is cast to
    ''' RespuestaCreditos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ConsultarCreditosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaCreditos
            Get
                Me.RaiseExceptionIfNecessary
                ' An InvalidCastException here means the array's first element is not a
                ' RespuestaCreditos.
                Return CType(Me.results(0),RespuestaCreditos)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ConsultarComprobantes, whose Result is a RespuestaReporte.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ConsultarComprobantesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaReporte
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is returned as the RespuestaReporte itself, with nothing unpacked from
                ' it.
                Return CType(Me.results(0),RespuestaReporte)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ValidarRFC, whose Result is a RespuestaValidacionRFC.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ValidarRFCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaValidacionRFC
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only for a call that finished normally; a cancelled validation throws
                ' before this line.
                Return CType(Me.results(0),RespuestaValidacionRFC)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ObtenerPeticionesPendientesCancelacion, whose Result is a
    ''' RespuestaPeticionesPendientes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ObtenerPeticionesPendientesCancelacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaPeticionesPendientes
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaPeticionesPendientes)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ProcesarAceptacionRechazo, whose Result is a
    ''' RespuestaAceptacionRechazo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ProcesarAceptacionRechazoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaAceptacionRechazo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaAceptacionRechazo)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for CancelarCFDIConValidacion. Result has the same RespuestaCancelacion
    ''' type as CancelarCFDICompletedEventArgs, but the two argument classes are separate types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class CancelarCFDIConValidacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaCancelacion
            Get
                Me.RaiseExceptionIfNecessary
                ' The same cast as in CancelarCFDICompletedEventArgs, so a shared routine taking a
                ' RespuestaCancelacion can process either call's result.
                Return CType(Me.results(0),RespuestaCancelacion)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for ConsultarComprobantesRelacionados, whose Result is a
    ''' RespuestaRelacionados.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class ConsultarComprobantesRelacionadosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaRelacionados
            Get
                Me.RaiseExceptionIfNecessary
                ' As in every class above, only element 0 is read, after the failure and
                ' cancellation check.
                Return CType(Me.results(0),RespuestaRelacionados)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for TimbrarCFDI completion. sender is the object raising the event. A
    ''' handler should read e.Result only once e.Error is Nothing and e.Cancelled is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub TimbrarCFDICompletedEventHandler(ByVal sender As Object, ByVal e As TimbrarCFDICompletedEventArgs)

    ''' <summary>
    ''' Each delegate below takes the arguments class with the matching name prefix, so a handler
    ''' written for one call's arguments will not match another call's handler type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub CancelarCFDICompletedEventHandler(ByVal sender As Object, ByVal e As CancelarCFDICompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub CancelacionAsincronaCompletedEventHandler(ByVal sender As Object, ByVal e As CancelacionAsincronaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub EstatusCancelacionAsincronaCompletedEventHandler(ByVal sender As Object, ByVal e As EstatusCancelacionAsincronaCompletedEventArgs)

    ''' <summary>
    ''' A handler for ObtenerPDF receives ObtenerPDFCompletedEventArgs. Its Result type is the same
    ''' as TimbrarCFDI's, but the handler types differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ObtenerPDFCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPDFCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ObtenerAcuseEnvioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAcuseEnvioCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ObtenerAcuseCancelacionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAcuseCancelacionCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub CambiarPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As CambiarPasswordCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ConsultarComplementoTimbreCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComplementoTimbreCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ConsultarTimbrePorReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarTimbrePorReferenciaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ConsultarTimbrePorSelloCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarTimbrePorSelloCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ConsultarCreditosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarCreditosCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ConsultarComprobantesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComprobantesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ValidarRFCCompletedEventHandler(ByVal sender As Object, ByVal e As ValidarRFCCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ObtenerPeticionesPendientesCancelacionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPeticionesPendientesCancelacionCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ProcesarAceptacionRechazoCompletedEventHandler(ByVal sender As Object, ByVal e As ProcesarAceptacionRechazoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub CancelarCFDIConValidacionCompletedEventHandler(ByVal sender As Object, ByVal e As CancelarCFDIConValidacionCompletedEventArgs)

    ''' <summary>
    ''' Last handler type, for ConsultarComprobantesRelacionados. e.UserState returns the token
    ''' given when that call was started.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>
    Public Delegate Sub ConsultarComprobantesRelacionadosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComprobantesRelacionadosCompletedEventArgs)
End Namespace
