' Keeps per-product activation and update settings, and a shared MySQL connection used to query a
' versions table. loadActivationData branches on SoftName, so SoftName must be set first. It
' records the first network adapter's address, then fills the update links, the ErrorAct, DATATYPE
' and SYSTEM_DATE_DIFF name strings, the code multipliers, and MoSch's EncodeNum and ProductCode.
' StateUP separately reopens cnUP against the UpdateServer app setting and reads the versions
' table through the module-level cmdUP and drUP. All state lives in public module fields, so
' callers see the values left by the last call.
Imports MySql.Data.MySqlClient
Imports System.Net.NetworkInformation
Module erract

    ''' <summary>
    ''' loadActivationData assigns the fields from here down to CodeMultiplybasic. Until it has run
    ''' for a product with a Case branch, they hold Nothing or 0.
    ''' </summary>
    Public UpdateLink As String
    Public ErrorAct As String
    Public DATATYPE As String
    Public SYSTEM_DATE_DIFF As String
    Public Softwarelink As String
    Public VersionURL As String
    Public MacAddress As String
    ''' <summary>
    ''' Parsed from MoSch.ProductCode at the start of loadActivationData, so it holds the product
    ''' code that was in effect before that call, not the one the call assigns.
    ''' </summary>
    Public MyVersionId As Integer
    ''' <summary>
    ''' In every branch the basic multiplier is 1 and the advance value is one more than the stander
    ''' value: 3/2, 5/4 or 7/6.
    ''' </summary>
    Public CodeMultiplyAdvance As Integer
    Public CodeMultiplStander As Integer
    Public CodeMultiplybasic As Integer
    ''' <summary>
    ''' StateUP reuses drUP, cnUP and cmdUP across calls. cnUP is created once when the module loads
    ''' and is reopened on each StateUP call.
    ''' </summary>
    Public drUP As MySqlDataReader
    Public cnUP As New MySqlConnection
    Public cmdUP As New MySqlCommand
    Public adUP As New MySqlDataAdapter
    Public cmdbUP As New MySqlCommandBuilder

    Public sqlUP As String
    Public IsUpdateP As Boolean = False

    Public same_Version As Boolean = False
    Public IsLocal As Boolean
    Public ServerName As String
    Public ConnectionString As String

    'mysql_dabase
    Public MySqlServerName As String
    Public MySqlConnectionString As String
    Public MySql As String
    ''' <summary>
    ''' Plain and Sql variants share a product code in pairs, e.g. WelraNor and WelraNorSql both
    ''' get "10001".
    ''' </summary>
    Public Enum softwarenames
        ''' <summary>
        ''' Members take the values 0 to 11 in this order, so a SoftName that was never set equals
        ''' WelraNor.
        ''' </summary>
        WelraNor
        HospitalGate
        VeternaryGate
        BodyCareGate
        CompanyGate
        RestaurantGate
        WelraNorSql
        HospitalGateSql
        VeternaryGateSql
        BodyCareGateSql
        CompanyGateSql
        RestaurantGateSql
    End Enum
    ''' <summary>
    ''' Read by loadActivationData to pick its branch.
    ''' </summary>
    Public SoftName As softwarenames
    ''' <summary>
    ''' CompanyGateSql and RestaurantGateSql have no Case branch. For them only MacAddress and
    ''' MyVersionId change, and every other field keeps its earlier value.
    ''' </summary>
    Public Sub loadActivationData()

        ' Recomputed on every call through getMacAddress, so this line throws when the machine
        ' reports no network interface.
        MacAddress = getMacAddress()
        ' CInt throws if ProductCode does not hold numeric text.
        MyVersionId = CInt(MoSch.ProductCode)
        Select Case SoftName
            Case softwarenames.WelraNor
                UpdateLink = "http://www.vendor.example/latestupdate/update.txt"
                ErrorAct = "ErrorAct"
                DATATYPE = "DATATYPE"
                SYSTEM_DATE_DIFF = "SYSTEM_DATE_DIFF"
                Softwarelink = "http://www.vendor.example/software/medical_billing_software"
                VersionURL = "http://www.vendor.example/latestupdate/version.txt"
                CodeMultiplyAdvance = 3
                CodeMultiplStander = 2
                CodeMultiplybasic = 1
                ' WelraNor and WelraNorSql share product code 10001 but differ in EncodeNum, 3
                ' versus 4.
                MoSch.EncodeNum = 3
                MoSch.ProductCode = "10001"
            Case softwarenames.WelraNorSql
                UpdateLink = "http://www.vendor.example/latestupdate/ClinicSQLupdate.txt"
                ErrorAct = "ErrorAct"
                DATATYPE = "DATATYPE"
                SYSTEM_DATE_DIFF = "SYSTEM_DATE_DIFF"
                Softwarelink = "http://www.vendor.example/software/medical_billing_software"
                VersionURL = "http://www.vendor.example/latestupdate/ClinicSQlversion.txt"
                CodeMultiplyAdvance = 3
                CodeMultiplStander = 2
                CodeMultiplybasic = 1
                MoSch.EncodeNum = 4
                MoSch.ProductCode = "10001"
            Case softwarenames.HospitalGate
                UpdateLink = "http://www.vendor.example/latestupdate/hupdate.txt"
                ErrorAct = "ErrorAct"
                DATATYPE = "DATATYPE"
                SYSTEM_DATE_DIFF = "SYSTEM_DATE_DIFF"
                Softwarelink = "http://vendor.example/software/hospital_software"
                VersionURL = "http://www.vendor.example/latestupdate/hversion.txt"
                CodeMultiplyAdvance = 3
                CodeMultiplStander = 2
                CodeMultiplybasic = 1
                MoSch.EncodeNum = 3
                MoSch.ProductCode = "30102"
            Case softwarenames.HospitalGateSql
                UpdateLink = "http://www.vendor.example/latestupdate/hsqlupdate.txt"
                ErrorAct = "ErrorAct"
                DATATYPE = "DATATYPE"
                SYSTEM_DATE_DIFF = "SYSTEM_DATE_DIFF"
                Softwarelink = "http://vendor.example/software/hospital_software"
                VersionURL = "http://www.vendor.example/latestupdate/hsqlversion.txt"
                CodeMultiplyAdvance = 3
                CodeMultiplStander = 2
                CodeMultiplybasic = 1
                MoSch.EncodeNum = 3
                MoSch.ProductCode = "30102"
            Case softwarenames.VeternaryGate
                UpdateLink = "http://www.vendor.example/latestupdate/vupdate.txt"
                ErrorAct = "ErrorActV_a"
                DATATYPE = "DATATYPEV_a"
                SYSTEM_DATE_DIFF = "SYSTEM_DATE_DIFFV_a"
                Softwarelink = "http://www.vendor.example/software/veterinary_practice_software"
                VersionURL = "http://www.vendor.example/latestupdate/vversion.txt"
                ' Parses the same ProductCode as the start of the method, because ProductCode only
                ' changes a few lines below.
                MyVersionId = CInt(MoSch.ProductCode)
                CodeMultiplyAdvance = 7
                CodeMultiplStander = 6
                CodeMultiplybasic = 1
                MoSch.ProductCode = "50014"
                MoSch.EncodeNum = 6
            Case softwarenames.VeternaryGateSql
                UpdateLink = "http://www.vendor.example/latestupdate/vSupdate.txt"
                ErrorAct = "ErrorActV_a"
                DATATYPE = "DATATYPEV_a"
                SYSTEM_DATE_DIFF = "SYSTEM_DATE_DIFFV_a"
                Softwarelink = "http://www.vendor.example/software/veterinary_practice_software"
                VersionURL = "http://www.vendor.example/latestupdate/vSversion.txt"
                MyVersionId = CInt(MoSch.ProductCode)
                CodeMultiplyAdvance = 7
                CodeMultiplStander = 6
                CodeMultiplybasic = 1
                MoSch.ProductCode = "50014"
                MoSch.EncodeNum = 6
            Case softwarenames.BodyCareGate
                UpdateLink = "http://www.vendor.example/latestupdate/bodyupdate.txt"
                ErrorAct = "BCErrorAct"
                DATATYPE = "BCDATATYPE"
                SYSTEM_DATE_DIFF = "BCSYSTEM_DATE_DIFF"
                Softwarelink = "http://www.vendor.example/software/beauty_salon_software"
                VersionURL = "http://www.vendor.example/latestupdate/bodyversion.txt"
                CodeMultiplyAdvance = 5
                CodeMultiplStander = 4
                CodeMultiplybasic = 1
                MoSch.EncodeNum = 5
                MoSch.ProductCode = "90000"
            Case softwarenames.BodyCareGateSql
                UpdateLink = "http://www.vendor.example/latestupdate/bsupdate.txt"
                ErrorAct = "BCErrorAct"
                DATATYPE = "BCDATATYPE"
                SYSTEM_DATE_DIFF = "BCSYSTEM_DATE_DIFF"
                Softwarelink = "http://www.vendor.example/software/beauty_salon_software"
                VersionURL = "http://www.vendor.example/latestupdate/bsversion.txt"
                ' BodyCareGateSql uses multipliers 3/2/1 while BodyCareGate above uses 5/4/1,
                ' though both keep EncodeNum 5.
                CodeMultiplyAdvance = 3
                CodeMultiplStander = 2
                CodeMultiplybasic = 1
                MoSch.EncodeNum = 5
                MoSch.ProductCode = "90000"
            Case softwarenames.RestaurantGate
                UpdateLink = "http://www.vendor.example/latestupdate/Rsupdate.txt"
                ErrorAct = "ErrorActR_a"
                DATATYPE = "DATATYPER_a"
                SYSTEM_DATE_DIFF = "SYSTEM_DATE_DIFFR_a"
                Softwarelink = "http://www.vendor.example/software/restaurant_software"
                VersionURL = "http://www.vendor.example/latestupdate/Rsversion.txt"
                CodeMultiplyAdvance = 5
                CodeMultiplStander = 4
                CodeMultiplybasic = 1
                MoSch.EncodeNum = 8
                MoSch.ProductCode = "20001"
            Case softwarenames.CompanyGate
                UpdateLink = "http://www.vendor.example/latestupdate/coupdate.txt"
                ErrorAct = "ErrorActC_a"
                DATATYPE = "DATATYPEC_a"
                SYSTEM_DATE_DIFF = "SYSTEM_DATE_DIFFC_a"
                Softwarelink = "http://www.vendor.example/software/purchase_orders_software"
                VersionURL = "http://www.vendor.example/latestupdate/coversion.txt"
                CodeMultiplyAdvance = 5
                CodeMultiplStander = 4
                CodeMultiplybasic = 1
                MoSch.EncodeNum = 7
                MoSch.ProductCode = "70006"
        End Select

    End Sub
    ''' <summary>
    ''' Declared without an As clause, so the address string is returned as Object. Only the first
    ''' interface, in the order GetAllNetworkInterfaces gives, is used.
    ''' </summary>
    Public Function getMacAddress()
        Dim adapters As NetworkInterface()
        adapters = NetworkInterface.GetAllNetworkInterfaces()
        ' PhysicalAddress.ToString gives uppercase hex digits with no separators. An empty adapter
        ' array makes index 0 throw IndexOutOfRangeException.
        Return adapters(0).GetPhysicalAddress().ToString

    End Function
    ''' <summary>
    ''' Reconnects to the update server and runs a query on versions. It only checks whether a first
    ''' row exists and copies no column values into the module's fields.
    ''' </summary>
    Public Sub StateUP()
        ' Closing first makes the Closed check below pass, so every call rebuilds the connection
        ' string and reopens. Close on a connection that is already closed does nothing.
        cnUP.Close()
        ' Connection Timeout is given in seconds. The server is the UpdateServer setting (app.config).
        ConnectionString = "Server=" & System.Configuration.ConfigurationManager.AppSettings("UpdateServer") & ";Database=appdata;Uid=appuser;Pwd=YOUR_PASSWORD;Connection Timeout=5000000;"
        If cnUP.State = ConnectionState.Closed Then
            cnUP.ConnectionString = ConnectionString
            cnUP.Open()
            cmdUP.Connection = cnUP
            cmdUP.CommandType = CommandType.Text
            cmdUP.CommandText = "SELECT * FROM versions "
            ' The reader runs on cnUP, which this method leaves open when it returns.
            drUP = cmdUP.ExecuteReader

            ' drUP is closed only when a row was read. With an empty versions table it stays open
            ' after the method returns.
            If drUP.Read Then
                If Not drUP.IsClosed Then
                    drUP.Close()
                End If
            End If
        End If

    End Sub

End Module
