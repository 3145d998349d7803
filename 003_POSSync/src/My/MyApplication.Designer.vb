Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = ServFRM
        End Sub

        ''' <summary>
        ''' Creates and connects the program's objects before the service window loads.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim cWorkingDir As String = ProgramFolder()

            If My.Settings.bECRServer Then
                ECR = New ECRRPCServer
                DirectCast(ECR, ECRRPCServer).StartServer()
            Else
                ECR = New sgECR(False)
            End If

            If My.Settings.tcexist Then
                TCONT = New Tcont.Tfunc(CShort(My.Settings.versiune), My.Settings.tcport.Trim, My.Settings.simulare)
                TCCREATED = True
            End If
            ' The dispenser settings window reads the pumps' products also when no controller is used.
            DataCL.InitPOMPE(cWorkingDir & "\Dispenser.cfg")
            DataCL.TCONTSETPRET()

            DataCL.InitPOS()
            TblSync = DataCL.CSV_TO_TABLE(cWorkingDir & "\sync.csv", ";")
            TblBon = DataCL.CSV_TO_TABLE(cWorkingDir & "\bon.csv", ";")
            TblZrap = DataCL.CSV_TO_TABLE(cWorkingDir & "\zrap.csv", ";")
            TblTva = DataCL.CSV_TO_TABLE(cWorkingDir & "\tva.csv", ";")
            tblTMasa = DataCL.CSV_TO_TABLE(cWorkingDir & "\tmasa.csv", ";")
            DSGlobal = DSGlobalTemp
            POS_OK = DataCL.GetPOSSet()
        End Sub

    End Class
End Namespace
