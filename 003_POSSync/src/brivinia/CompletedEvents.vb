Namespace brivinia

    ''' <summary>
    ''' What every completion's arguments share: the raw results array, with element 0 given as
    ''' Result, in the pattern of EXECSQLCompletedEventArgs.
    ''' </summary>
    Public MustInherit Class CompletedEventArgs(Of T)
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw results of one completed call; Result reads only element 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly creates these arguments. exception, cancelled and
        ''' userState go to AsyncCompletedEventArgs, which exposes them as Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Typed view of results(0). A handler should check Error and Cancelled first, because
        ''' reading Result after a failed or cancelled call throws instead of returning a value.
        ''' </summary>
        Public ReadOnly Property Result() As T
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled; results(0) is read only when
                ' neither is set.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to T, so a results array that is Nothing or empty makes this
                ' throw as well.
                Return CType(Me.results(0), T)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler for Stergecase completions. Like every Sterge arguments class in this namespace, its
    ''' arguments type Result as Boolean, taken from results(0).
    ''' </summary>
    Public Delegate Sub StergecaseCompletedEventHandler(ByVal sender As Object, ByVal e As StergecaseCompletedEventArgs)

    ''' <summary>
    ''' Adds nothing to the base class except fixing T; the constructor only forwards its four
    ''' arguments.
    ''' </summary>
    Public Class StergecaseCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Modificacase completions. Every Modifica arguments class here types Result as
    ''' Boolean, so results {True} gives Result True.
    ''' </summary>
    Public Delegate Sub ModificacaseCompletedEventHandler(ByVal sender As Object, ByVal e As ModificacaseCompletedEventArgs)

    Public Class ModificacaseCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adaugacase completions. Every Adauga or adauga arguments class here types Result
    ''' as Integer; results {7}, for example, gives Result 7.
    ''' </summary>
    Public Delegate Sub AdaugacaseCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugacaseCompletedEventArgs)

    Public Class AdaugacaseCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetcasieriAsXML completions. The XML arrives as a String in Result, as it does
    ''' for every Get...AsXML arguments class in this namespace.
    ''' </summary>
    Public Delegate Sub GetcasieriAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetcasieriAsXMLCompletedEventArgs)

    Public Class GetcasieriAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Stergecasier completions; e.Result is a Boolean and is safe to read only when
    ''' e.Error is Nothing and e.Cancelled is False.
    ''' </summary>
    Public Delegate Sub StergecasierCompletedEventHandler(ByVal sender As Object, ByVal e As StergecasierCompletedEventArgs)

    Public Class StergecasierCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Modificacasier completions, with a Boolean Result read from element 0 of the
    ''' results.
    ''' </summary>
    Public Delegate Sub ModificacasierCompletedEventHandler(ByVal sender As Object, ByVal e As ModificacasierCompletedEventArgs)

    Public Class ModificacasierCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adaugacasier completions, whose Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugacasierCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugacasierCompletedEventArgs)

    Public Class AdaugacasierCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for SETSINCF completions; the arguments give a Boolean Result.
    ''' </summary>
    Public Delegate Sub SETSINCFCompletedEventHandler(ByVal sender As Object, ByVal e As SETSINCFCompletedEventArgs)

    Public Class SETSINCFCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7OFFLNSYNCPOS completions; Result is the String held in results(0).
    ''' </summary>
    Public Delegate Sub _7OFFLNSYNCPOSCompletedEventHandler(ByVal sender As Object, ByVal e As _7OFFLNSYNCPOSCompletedEventArgs)

    Public Class _7OFFLNSYNCPOSCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7SYNCPOS completions, also String-valued. UserState tells several such calls
    ''' apart when more than one is running at once.
    ''' </summary>
    Public Delegate Sub _7SYNCPOSCompletedEventHandler(ByVal sender As Object, ByVal e As _7SYNCPOSCompletedEventArgs)

    Public Class _7SYNCPOSCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for MstocataValidare completions. Each Validare arguments class in this namespace
    ''' has a Boolean Result.
    ''' </summary>
    Public Delegate Sub MstocataValidareCompletedEventHandler(ByVal sender As Object, ByVal e As MstocataValidareCompletedEventArgs)

    Public Class MstocataValidareCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetMstocataAsXML completions; Result carries the String from results(0).
    ''' </summary>
    Public Delegate Sub GetMstocataAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetMstocataAsXMLCompletedEventArgs)

    Public Class GetMstocataAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for StergeMstocata completions, with a Boolean Result.
    ''' </summary>
    Public Delegate Sub StergeMstocataCompletedEventHandler(ByVal sender As Object, ByVal e As StergeMstocataCompletedEventArgs)

    Public Class StergeMstocataCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaMstocataArticol completions, with a Boolean Result.
    ''' </summary>
    Public Delegate Sub ModificaMstocataArticolCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaMstocataArticolCompletedEventArgs)

    Public Class ModificaMstocataArticolCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaMstocataCategorie completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaMstocataCategorieCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaMstocataCategorieCompletedEventArgs)

    Public Class ModificaMstocataCategorieCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaMstocata completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaMstocataCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaMstocataCompletedEventArgs)

    Public Class ModificaMstocataCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for adaugaMstocataArticol completions. Despite the lowercase name, Result is an
    ''' Integer, as for the other Adauga classes.
    ''' </summary>
    Public Delegate Sub adaugaMstocataArticolCompletedEventHandler(ByVal sender As Object, ByVal e As adaugaMstocataArticolCompletedEventArgs)

    Public Class adaugaMstocataArticolCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for adaugaMstocataCategorie completions, with an Integer Result.
    ''' </summary>
    Public Delegate Sub adaugaMstocataCategorieCompletedEventHandler(ByVal sender As Object, ByVal e As adaugaMstocataCategorieCompletedEventArgs)

    Public Class adaugaMstocataCategorieCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for AdaugaMstocata completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaMstocataCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaMstocataCompletedEventArgs)

    Public Class AdaugaMstocataCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GETSEQ_CURVAL completions; Result is the Integer in results(0), so results {15}
    ''' gives 15.
    ''' </summary>
    Public Delegate Sub GETSEQ_CURVALCompletedEventHandler(ByVal sender As Object, ByVal e As GETSEQ_CURVALCompletedEventArgs)

    Public Class GETSEQ_CURVALCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7SetMstocPretv completions, with a Boolean Result.
    ''' </summary>
    Public Delegate Sub _7SetMstocPretvCompletedEventHandler(ByVal sender As Object, ByVal e As _7SetMstocPretvCompletedEventArgs)

    Public Class _7SetMstocPretvCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7CheckStoc completions. Result is a String, and Nothing when element 0 is
    ''' Nothing, since a String can hold no value.
    ''' </summary>
    Public Delegate Sub _7CheckStocCompletedEventHandler(ByVal sender As Object, ByVal e As _7CheckStocCompletedEventArgs)

    Public Class _7CheckStocCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for statiStComenzi completions; Result is a String.
    ''' </summary>
    Public Delegate Sub statiStComenziCompletedEventHandler(ByVal sender As Object, ByVal e As statiStComenziCompletedEventArgs)

    Public Class statiStComenziCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for FisaClient completions; Result is a String.
    ''' </summary>
    Public Delegate Sub FisaClientCompletedEventHandler(ByVal sender As Object, ByVal e As FisaClientCompletedEventArgs)

    Public Class FisaClientCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Soldclient_noAgent completions, String-valued like Soldclient just below.
    ''' </summary>
    Public Delegate Sub Soldclient_noAgentCompletedEventHandler(ByVal sender As Object, ByVal e As Soldclient_noAgentCompletedEventArgs)

    Public Class Soldclient_noAgentCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Soldclient completions; Result is the String from results(0).
    ''' </summary>
    Public Delegate Sub SoldclientCompletedEventHandler(ByVal sender As Object, ByVal e As SoldclientCompletedEventArgs)

    Public Class SoldclientCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7ListaComenzilor completions; Result is a String.
    ''' </summary>
    Public Delegate Sub _7ListaComenzilorCompletedEventHandler(ByVal sender As Object, ByVal e As _7ListaComenzilorCompletedEventArgs)

    Public Class _7ListaComenzilorCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7ComRezstoc completions; Result is a String.
    ''' </summary>
    Public Delegate Sub _7ComRezstocCompletedEventHandler(ByVal sender As Object, ByVal e As _7ComRezstocCompletedEventArgs)

    Public Class _7ComRezstocCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for RezervareStoc completions; Result is a String.
    ''' </summary>
    Public Delegate Sub RezervareStocCompletedEventHandler(ByVal sender As Object, ByVal e As RezervareStocCompletedEventArgs)

    Public Class RezervareStocCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ConfirmareDepComanda completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ConfirmareDepComandaCompletedEventHandler(ByVal sender As Object, ByVal e As ConfirmareDepComandaCompletedEventArgs)

    Public Class ConfirmareDepComandaCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for depunereComenzi completions. Its Result is a String, not the Integer used by the
    ''' Adauga classes.
    ''' </summary>
    Public Delegate Sub depunereComenziCompletedEventHandler(ByVal sender As Object, ByVal e As depunereComenziCompletedEventArgs)

    Public Class depunereComenziCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7Getclientorders completions; Result is a String.
    ''' </summary>
    Public Delegate Sub _7GetclientordersCompletedEventHandler(ByVal sender As Object, ByVal e As _7GetclientordersCompletedEventArgs)

    Public Class _7GetclientordersCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for getAComenziAsXml completions; Result is a String, like the other AsXml classes.
    ''' </summary>
    Public Delegate Sub getAComenziAsXmlCompletedEventHandler(ByVal sender As Object, ByVal e As getAComenziAsXmlCompletedEventArgs)

    Public Class getAComenziAsXmlCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for getComenziAsXml completions; Result is a String.
    ''' </summary>
    Public Delegate Sub getComenziAsXmlCompletedEventHandler(ByVal sender As Object, ByVal e As getComenziAsXmlCompletedEventArgs)

    Public Class getComenziAsXmlCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for getNr_evidComanda completions. Result is a String even though the name suggests
    ''' a number.
    ''' </summary>
    Public Delegate Sub getNr_evidComandaCompletedEventHandler(ByVal sender As Object, ByVal e As getNr_evidComandaCompletedEventArgs)

    Public Class getNr_evidComandaCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for StergeAComenzi completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergeAComenziCompletedEventHandler(ByVal sender As Object, ByVal e As StergeAComenziCompletedEventArgs)

    Public Class StergeAComenziCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for StergeComenzi completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergeComenziCompletedEventHandler(ByVal sender As Object, ByVal e As StergeComenziCompletedEventArgs)

    Public Class StergeComenziCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaAComenzi completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaAComenziCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaAComenziCompletedEventArgs)

    Public Class ModificaAComenziCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaComenzi completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaComenziCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaComenziCompletedEventArgs)

    Public Class ModificaComenziCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for AdaugaAComenzi completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaAComenziCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaAComenziCompletedEventArgs)

    Public Class AdaugaAComenziCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for AdaugaComenzi completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaComenziCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaComenziCompletedEventArgs)

    Public Class AdaugaComenziCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetCatartAsXML completions; Result is a String.
    ''' </summary>
    Public Delegate Sub GetCatartAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetCatartAsXMLCompletedEventArgs)

    Public Class GetCatartAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Stergecatart completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergecatartCompletedEventHandler(ByVal sender As Object, ByVal e As StergecatartCompletedEventArgs)

    Public Class StergecatartCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Modificacatart completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificacatartCompletedEventHandler(ByVal sender As Object, ByVal e As ModificacatartCompletedEventArgs)

    Public Class ModificacatartCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adaugacatart completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugacatartCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugacatartCompletedEventArgs)

    Public Class AdaugacatartCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetcatcliAsXML completions; Result is a String.
    ''' </summary>
    Public Delegate Sub GetcatcliAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetcatcliAsXMLCompletedEventArgs)

    Public Class GetcatcliAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Stergecatcli completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergecatcliCompletedEventHandler(ByVal sender As Object, ByVal e As StergecatcliCompletedEventArgs)

    Public Class StergecatcliCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Modificacatcli completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificacatcliCompletedEventHandler(ByVal sender As Object, ByVal e As ModificacatcliCompletedEventArgs)

    Public Class ModificacatcliCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adaugacatcli completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugacatcliCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugacatcliCompletedEventArgs)

    Public Class AdaugacatcliCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7addNewClientFromPocketPC completions. Result is a String, not the Integer the
    ''' Adauga classes use.
    ''' </summary>
    Public Delegate Sub _7addNewClientFromPocketPCCompletedEventHandler(ByVal sender As Object, ByVal e As _7addNewClientFromPocketPCCompletedEventArgs)

    Public Class _7addNewClientFromPocketPCCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for clientcatValidare completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub clientcatValidareCompletedEventHandler(ByVal sender As Object, ByVal e As clientcatValidareCompletedEventArgs)

    Public Class clientcatValidareCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for getClientcatasXML completions; Result is a String.
    ''' </summary>
    Public Delegate Sub getClientcatasXMLCompletedEventHandler(ByVal sender As Object, ByVal e As getClientcatasXMLCompletedEventArgs)

    Public Class getClientcatasXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Stergeclientcat completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergeclientcatCompletedEventHandler(ByVal sender As Object, ByVal e As StergeclientcatCompletedEventArgs)

    Public Class StergeclientcatCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaclientcatClient completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaclientcatClientCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaclientcatClientCompletedEventArgs)

    Public Class ModificaclientcatClientCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaclientcatCategorie completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaclientcatCategorieCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaclientcatCategorieCompletedEventArgs)

    Public Class ModificaclientcatCategorieCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Modificaclientcat completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaclientcatCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaclientcatCompletedEventArgs)

    Public Class ModificaclientcatCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for adaugaclientcatClient completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub adaugaclientcatClientCompletedEventHandler(ByVal sender As Object, ByVal e As adaugaclientcatClientCompletedEventArgs)

    Public Class adaugaclientcatClientCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for adaugaclientcatCategorie completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub adaugaclientcatCategorieCompletedEventHandler(ByVal sender As Object, ByVal e As adaugaclientcatCategorieCompletedEventArgs)

    Public Class adaugaclientcatCategorieCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adaugaclientcat completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaclientcatCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaclientcatCompletedEventArgs)

    Public Class AdaugaclientcatCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for _7SyncPocketPC completions; Result is a String.
    ''' </summary>
    Public Delegate Sub _7SyncPocketPCCompletedEventHandler(ByVal sender As Object, ByVal e As _7SyncPocketPCCompletedEventArgs)

    Public Class _7SyncPocketPCCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for MstocatValidare completions. Mstocat here and Mstocata above are separate sets
    ''' of classes, each typed on its own.
    ''' </summary>
    Public Delegate Sub MstocatValidareCompletedEventHandler(ByVal sender As Object, ByVal e As MstocatValidareCompletedEventArgs)

    Public Class MstocatValidareCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetMstocatAsXML completions; Result is a String.
    ''' </summary>
    Public Delegate Sub GetMstocatAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetMstocatAsXMLCompletedEventArgs)

    Public Class GetMstocatAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for StergeMstocat completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergeMstocatCompletedEventHandler(ByVal sender As Object, ByVal e As StergeMstocatCompletedEventArgs)

    Public Class StergeMstocatCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaMstocatArticol completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaMstocatArticolCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaMstocatArticolCompletedEventArgs)

    Public Class ModificaMstocatArticolCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaMstocatCategorie completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaMstocatCategorieCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaMstocatCategorieCompletedEventArgs)

    Public Class ModificaMstocatCategorieCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaMstocat completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaMstocatCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaMstocatCompletedEventArgs)

    Public Class ModificaMstocatCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for adaugaMstocatArticol completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub adaugaMstocatArticolCompletedEventHandler(ByVal sender As Object, ByVal e As adaugaMstocatArticolCompletedEventArgs)

    Public Class adaugaMstocatArticolCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for adaugaMstocatCategorie completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub adaugaMstocatCategorieCompletedEventHandler(ByVal sender As Object, ByVal e As adaugaMstocatCategorieCompletedEventArgs)

    Public Class adaugaMstocatCategorieCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for AdaugaMstocat completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaMstocatCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaMstocatCompletedEventArgs)

    Public Class AdaugaMstocatCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetagentiAsXML completions; Result is a String.
    ''' </summary>
    Public Delegate Sub GetagentiAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetagentiAsXMLCompletedEventArgs)

    Public Class GetagentiAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Stergeagenti completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergeagentiCompletedEventHandler(ByVal sender As Object, ByVal e As StergeagentiCompletedEventArgs)

    Public Class StergeagentiCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Modificaagenti completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaagentiCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaagentiCompletedEventArgs)

    Public Class ModificaagentiCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adaugaagenti completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaagentiCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaagentiCompletedEventArgs)

    Public Class AdaugaagentiCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for VERSIUNE completions; Result is the String in results(0).
    ''' </summary>
    Public Delegate Sub VERSIUNECompletedEventHandler(ByVal sender As Object, ByVal e As VERSIUNECompletedEventArgs)

    Public Class VERSIUNECompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for EXECSQL completions, receiving the sender and an EXECSQLCompletedEventArgs.
    ''' </summary>
    Public Delegate Sub EXECSQLCompletedEventHandler(ByVal sender As Object, ByVal e As EXECSQLCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetClientVanz completions. Its arguments class is the only one here with a
    ''' Double Result.
    ''' </summary>
    Public Delegate Sub GetClientVanzCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientVanzCompletedEventArgs)

    Public Class GetClientVanzCompletedEventArgs
        Inherits CompletedEventArgs(Of Double)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ConfirmareBord completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ConfirmareBordCompletedEventHandler(ByVal sender As Object, ByVal e As ConfirmareBordCompletedEventArgs)

    Public Class ConfirmareBordCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for DepunereBonCSV completions. Result is an Integer, unlike the String of
    ''' depunereComenzi.
    ''' </summary>
    Public Delegate Sub DepunereBonCSVCompletedEventHandler(ByVal sender As Object, ByVal e As DepunereBonCSVCompletedEventArgs)

    Public Class DepunereBonCSVCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adauga_7ABord completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub Adauga_7ABordCompletedEventHandler(ByVal sender As Object, ByVal e As Adauga_7ABordCompletedEventArgs)

    Public Class Adauga_7ABordCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adauga_7Bord completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub Adauga_7BordCompletedEventHandler(ByVal sender As Object, ByVal e As Adauga_7BordCompletedEventArgs)

    Public Class Adauga_7BordCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for AdaugaABord completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaABordCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaABordCompletedEventArgs)

    Public Class AdaugaABordCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for AdaugaBord completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaBordCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaBordCompletedEventArgs)

    Public Class AdaugaBordCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetMstocSubuAsXML completions; Result is a String.
    ''' </summary>
    Public Delegate Sub GetMstocSubuAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetMstocSubuAsXMLCompletedEventArgs)

    Public Class GetMstocSubuAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for StergeMstocSubu completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergeMstocSubuCompletedEventHandler(ByVal sender As Object, ByVal e As StergeMstocSubuCompletedEventArgs)

    Public Class StergeMstocSubuCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaMstocSubu completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaMstocSubuCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaMstocSubuCompletedEventArgs)

    Public Class ModificaMstocSubuCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for AdaugaMstocSubu completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaMstocSubuCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaMstocSubuCompletedEventArgs)

    Public Class AdaugaMstocSubuCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetMstocBarcodAsXML completions; Result is a String.
    ''' </summary>
    Public Delegate Sub GetMstocBarcodAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetMstocBarcodAsXMLCompletedEventArgs)

    Public Class GetMstocBarcodAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for StergeMstocBarcod completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergeMstocBarcodCompletedEventHandler(ByVal sender As Object, ByVal e As StergeMstocBarcodCompletedEventArgs)

    Public Class StergeMstocBarcodCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for ModificaMstocBarcod completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificaMstocBarcodCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaMstocBarcodCompletedEventArgs)

    Public Class ModificaMstocBarcodCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for AdaugaMstocBarcod completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugaMstocBarcodCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugaMstocBarcodCompletedEventArgs)

    Public Class AdaugaMstocBarcodCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetCatartaAsXML completions. Catarta and Catart are separate classes, each with
    ''' its own String Result.
    ''' </summary>
    Public Delegate Sub GetCatartaAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetCatartaAsXMLCompletedEventArgs)

    Public Class GetCatartaAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Stergecatarta completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub StergecatartaCompletedEventHandler(ByVal sender As Object, ByVal e As StergecatartaCompletedEventArgs)

    Public Class StergecatartaCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Modificacatarta completions; Result is Boolean.
    ''' </summary>
    Public Delegate Sub ModificacatartaCompletedEventHandler(ByVal sender As Object, ByVal e As ModificacatartaCompletedEventArgs)

    Public Class ModificacatartaCompletedEventArgs
        Inherits CompletedEventArgs(Of Boolean)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for Adaugacatarta completions; Result is an Integer.
    ''' </summary>
    Public Delegate Sub AdaugacatartaCompletedEventHandler(ByVal sender As Object, ByVal e As AdaugacatartaCompletedEventArgs)

    Public Class AdaugacatartaCompletedEventArgs
        Inherits CompletedEventArgs(Of Integer)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for configcasa completions; Result is a String.
    ''' </summary>
    Public Delegate Sub configcasaCompletedEventHandler(ByVal sender As Object, ByVal e As configcasaCompletedEventArgs)

    Public Class configcasaCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handler for GetcaseAsXML completions; Result is a String. Like every other arguments class
    ''' here, it only forwards its constructor arguments to the base.
    ''' </summary>
    Public Delegate Sub GetcaseAsXMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetcaseAsXMLCompletedEventArgs)

    Public Class GetcaseAsXMLCompletedEventArgs
        Inherits CompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

End Namespace
