Imports System.Configuration
Imports System.IO
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

''' <summary>
''' The program's start: reads the settings (the program's own config file), opens the database,
''' signs the user in and runs the main screen.
''' </summary>
Module modHIEStart

    ''' <summary>
    ''' This stays Nothing until settingLoad runs, so settingValue returns empty strings until then.
    ''' </summary>
    Private appSettings As KeyValueConfigurationCollection

    '=======================================================================================================================================================================
    Public Sub Main(args As String())
        '=======================================================================================================================================================================
        Application.EnableVisualStyles()
        ' settingLoad must come first because it fills the shared bhR addresses, certificate and
        ' clinic identity that the exchange wrappers read. It has no Try, so a failed database
        ' open ends Main with an exception.
        settingLoad()
        ' Each check that fails ends the program before the main screen is created.
        If Not installcheck() Then Exit Sub
        If Not userLogin1("", "HIE") Then Exit Sub
        If Not userCheck() Then Exit Sub

        Dim frm As New frmHIEManagement
        ' Only the first command-line argument is passed on; with none, the screen gets an empty
        ' string.
        frm.firstSetting(If(args.Length > 0, args(0), ""))
        Application.Run(frm)
    End Sub

    '=======================================================================================================================================================================
    Public Function settingValue(key As String) As String
        '=======================================================================================================================================================================
        '설정값 (garbeRix.exe.config 의 appSettings)....
        If appSettings Is Nothing OrElse appSettings(key) Is Nothing Then Return ""
        ' A missing key or an unloaded configuration gives "", never Nothing, so callers can
        ' concatenate the result directly.
        Return Trim(appSettings(key).Value & "")
    End Function

    '=======================================================================================================================================================================
    Public Sub settingLoad()
        '=======================================================================================================================================================================
        ' The exe's own config is opened by path, so the settings are found also when another
        ' assembly (a test runner) hosts this code.
        Dim exePath As String = GetType(modHIEStart).Assembly.Location
        appSettings = ConfigurationManager.OpenExeConfiguration(exePath).AppSettings.Settings

        BasePath = Path.GetDirectoryName(exePath)
        APPPATH = BasePath
        ' CreateDirectory does nothing when the tmp folder already exists, so every start can call
        ' it.
        Directory.CreateDirectory(APPPATH & "\tmp")

        WSREC.DBDir = settingValue("DBDir")
        WSREC.JinryoDir = settingValue("JinryoDir")
        WSREC.HosName = settingValue("HosName")
        WSREC.Setup25 = settingValue("HubOID")
        CryptKey = settingValue("CryptKey")

        ' The connection string is concatenated from settings, so a missing setting leaves its
        ' part empty instead of failing at this step. The opened connection stays in myCon after
        ' this method returns.
        myCon = New MySqlConnection("Server=" & settingValue("DBServer") & ";Port=" & settingValue("DBPort") & ";User Id=" & settingValue("DBUser") &
                                    ";Password=" & settingValue("DBPassword") & ";Database=" & WSREC.DBDir & ";CharSet=utf8mb4;SslMode=None")
        myCon.Open()

        ' Every service sits under the one exchange address of the settings.
        Dim ep As String = settingValue("HIEEndpoint")
        ' Each address is the endpoint plus a fixed path, so with HIEEndpoint E the PIX manager is
        ' E/PIXManagerService. No slash is trimmed: an endpoint ending in / produces a double
        ' slash, and an empty endpoint leaves bare paths.
        bhR.endPoint = ep
        bhR.urlPIXManagerService = ep & "/PIXManagerService"
        bhR.urlProvideAndRegisterConsentService = ep & "/ProvideAndRegisterConsentService"
        bhR.urlProvideAndRegisterDocumentSetService = ep & "/ProvideAndRegisterDocumentSetService"
        bhR.urlRegistryStoredQueryConsentService = ep & "/RegistryStoredQueryConsentService"
        bhR.urlRegistryStoredQueryService = ep & "/RegistryStoredQueryService"
        bhR.urlRetrieveConsentService = ep & "/RetrieveConsentService"
        bhR.urlRetrieveDocumentSetService = ep & "/RetrieveDocumentSetService"
        bhR.urlUpdateDocumentSetService = ep & "/UpdateDocumentSetService"
        bhR.urlAddNotificationInfo = ep & "/AddNotificationInfoService"
        bhR.urlReferralStatusService = ep & "/ReferralStatusService"
        bhR.urlPullerService = ep & "/PullerService"
        bhR.urlSupportCommon = ep & "/SupportCommonService"
        bhR.urlAddReasonEmergencyQueryService = ep & "/AddReasonEmergencyQueryService"
        bhR.urlGetSummaryMedicalHistoryService = ep & "/GetSummaryMedicalHistoryService"
        bhR.urlDocumentSummaryService = ep & "/DocumentSummaryService"
        bhR.urlEmergencyHIESupportService = ep & "/EmergencyHIESupportService"

        ' The certificate path and password are handed to every service object the exchange
        ' wrappers construct.
        bhR.senderCertificatePath = settingValue("CertPath")
        bhR.certPassword = settingValue("CertPassword")

        ' The clinic's identity is needed by the lists before any room is chosen.
        bhR.hosKiho = settingValue("HosKiho")
        bhR.organizationID = settingValue("HosOID")
        bhR.hosName = settingValue("HosName")
    End Sub

End Module
