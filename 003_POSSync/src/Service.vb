Option Explicit On

''' <summary>
''' The program-wide state: the tables of the open receipt, the server's data, the devices and the
''' forms, shared by every part of the till.
''' </summary>
Public Module Service

    ' Tabele locale
    Public TblSync As DataTable         ' liniile bonului deschis (sync.csv)
    Public TblBon As DataTable          ' bonurile inchise (bon.csv)
    Public TblZrap As DataTable         ' raportul zilnic (zrap.csv)
    Public TblTva As DataTable          ' cota TVA -> nivel de taxa in casa de marcat (tva.csv)
    Public tblTMasa As DataTable        ' valorile tichetelor cu valoare fixa (tmasa.csv)
    Public DTPOMPE As DataTable         ' produsele pistoalelor pe pompe (Dispenser.cfg)
    Public DSGlobal As New DataSet
    Public DSGlobalTemp As New DataSet

    ' Obiecte
    Public DataCL As New DataClass
    Public ECR As sgECR
    Public ECRdp As New sgdatprint.sgdatprint
    Public Bdatprint As Boolean = My.Computer.FileSystem.FileExists(IO.Path.Combine(ProgramFolder(), "datprint"))
    Public SYS As New brivinia.BriviNiaAgentApi(My.Settings.WSDL)
    Public TCONT As Tcont.Tfunc
    Public TCCREATED As Boolean = False
    Public oLog As New Log
    Public oCustomerDisplay As New CustomerDisplay
    Public oConfigSettings As New ConfigSettings

    ' Formulare
    Public POSFRM As New POSForm
    Public ServFRM As New serviceform
    Public SetariFRM As New Setari
    Public STcForm As New SetTcForm
    Public LoginFRM As New Login
    Public InputFRM As New INPUT
    Public InputPretAFRM As New INPUT

    ' Starea vanzarii
    Public SelectedCasier As String = ""
    Public SelectedCasierName As String = ""
    Public SelectedClientCod As String = "-1"
    Public SelectedFidelCard As String = "-1"
    Public Pintest As String = ""
    Public Credit As Boolean = False
    Public Discount As Boolean = True
    Public varDiscount As Double = 0
    Public newCant As String = "1"
    Public lcCantitate As String = "1"
    Public CurentBonNr As Integer
    Public OnENTEROK As String = ""
    Public GetCode As String = ""
    Public ModPretA As Boolean = False
    Public POS_OK As Boolean = False
    Public bForceSyncThreadWork As Boolean = False
    Public bForceSendThreadWork As Boolean = False
    Public umECR As Integer
    Public ECRDate As Date
    Public GlobalDebug As String = ""
    Public BPRODIDS(9) As String
    Public sumaValorilor As Double = 0
    Public totalPeBon As Double = 0
    Public Functions As FunctiiECR
    Public systime As SYSTEMTIME

    ' Variabile de parcurgere si paginare a butoanelor
    Public i, k, keres, maxsor As Integer
    Public ofset, ppofset, pofset, nparent, pnparent As Integer

    Public Structure LineVals
        Public lnCantitate As Double
        Public lnPretA As Double
        Public lnTVA As Double
        Public lnTotal As Double
    End Structure

    ''' <summary>
    ''' The functions the fiscal register supports, one flag per character of GETFUNCTIONSUPORTFLAG.
    ''' </summary>
    Public Structure FunctiiECR
        Public _Stornare As Boolean
        Public _Discount As Boolean
        Public _Anulare As Boolean
        Public _ImpLinie As Boolean
        Public _NumarBon As Boolean
        Public _ValoareTax As Boolean
        Public _DataTime As Boolean
    End Structure

    Public Structure SYSTEMTIME
        Public wYear As UShort
        Public wMonth As UShort
        Public wDayOfWeek As UShort
        Public wDay As UShort
        Public wHour As UShort
        Public wMinute As UShort
        Public wSecond As UShort
        Public wMilliseconds As UShort
    End Structure

    Public Declare Sub GetLocalTime Lib "kernel32" (ByRef lpSystemTime As SYSTEMTIME)
    Public Declare Function SetLocalTime Lib "kernel32" (ByRef lpSystemTime As SYSTEMTIME) As Integer
    Public Declare Function Beep Lib "kernel32" (ByVal dwFreq As Integer, ByVal dwDuration As Integer) As Integer

    ''' <summary>
    ''' The folder of the program, found as the rest of the code finds it.
    ''' </summary>
    Public Function ProgramFolder() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase).Substring(6)
    End Function

    Public Function getVersion() As String
        Return System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString
    End Function

End Module

''' <summary>
''' Type of the receipt kept by bon; it holds nothing yet.
''' </summary>
Public Class VirtualECR
End Class

''' <summary>
''' Persists the user's settings.
''' </summary>
Public Class ConfigSettings
    Public Sub SaveSettings()
        ' Mono writes a setting that was never assigned as an empty value, so each is assigned first.
        For Each v As System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
            v.PropertyValue = v.PropertyValue
        Next
        My.Settings.Save()
    End Sub
End Class
