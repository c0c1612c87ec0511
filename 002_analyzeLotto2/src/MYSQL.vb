Imports MySql.Data.MySqlClient
Imports System.Text
Module MYSQL

    ''' <summary>
    ''' Kept as a string because it is only inserted into connection strings.
    ''' </summary>
    Public MysqlPort As String = "3306"
    Public conn_MYSQL As MySqlConnection
    Public da_MYSQL As MySqlDataAdapter
    Public cb_MYSQL As MySqlCommandBuilder
    Public connStr_MYSQL As String

    ''' <summary>
    ''' Set by connectMy whenever a command fails with the connection closed.
    ''' </summary>
    Public IS_ERROR As Boolean = False
    ''' <summary>
    ''' Empty after a successful connectmysql, otherwise the exception message from the last
    ''' attempt.
    ''' </summary>
    Public MYSQL_CONNECT_ERROR As String = ""

    Public connstr As String
    ''' <summary>
    ''' True when the last ExCommandMysql failed on an open connection (a faulty statement).
    ''' </summary>
    Public CodeErr As Boolean = False
    ''' <summary>
    ''' Whether connectMy offers the reconnect dialog and a retry; frmMain1 turns it on.
    ''' </summary>
    Public SHOW_CONNECT_SQL As Boolean = False

    ''' <summary>
    ''' Opens conn_MYSQL against the configured database. It never throws. MYSQL_CONNECT_ERROR is ""
    ''' after a successful open and holds the exception message otherwise, so callers have to test
    ''' that string.
    ''' </summary>
    Public Sub connectmysql()
        MYSQL_CONNECT_ERROR = ""
        ' The previous connection is closed first because the field is overwritten below and the
        ' old object would otherwise stay open.
        If conn_MYSQL IsNot Nothing Then conn_MYSQL.Close()
        Try
            ' Server, user, password and database come from MSSQL; only the port comes from this
            ' module.
            connstr = String.Format("Data Source={0};UID={1};Password={2};Port={3};Database=" & MSSQL.MysqlDatabase & ";", _
                                    MSSQL.MysqlServer, MSSQL.MysqlUsername, MSSQL.MysqlPassword, MysqlPort)
            conn_MYSQL = New MySqlConnection(connstr)
            conn_MYSQL.Open()
        Catch ex As Exception
            MYSQL_CONNECT_ERROR = ex.Message
            ' The inner Try swallows any error from Close, including the one raised when
            ' conn_MYSQL is still Nothing because the failure came before it was assigned.
            Try : conn_MYSQL.Close() : Catch : End Try
        End Try
    End Sub

    ''' <summary>
    ''' Creates the database if it is missing, then its tables and the two views. It has no error
    ''' handling of its own, so any failure reaches the caller and the success box is not shown.
    ''' </summary>
    Public Sub Create_MysqlDatabase()
        ' There is no Database= here, so the login works before the database exists.
        Dim connstr_1 As String = String.Format("Data Source={0};UID={1};Password={2};Port={3}", _
                                    MSSQL.MysqlServer, MSSQL.MysqlUsername, MSSQL.MysqlPassword, MysqlPort)
        Dim conn_1 As New MySqlConnection(connstr_1)

        ' Backticks inside the name are doubled so the whole name stays one quoted identifier.
        ' MySQL's utf8 holds at most three bytes per character, so four-byte characters such as
        ' emoji cannot be stored in these tables.
        Dim sql_1 As New MySqlCommand("CREATE DATABASE IF NOT EXISTS `" & Replace(MSSQL.MysqlDatabase, "`", "``") & "` CHARACTER SET utf8 COLLATE utf8_unicode_ci", conn_1)

        conn_1.Open()
        sql_1.ExecuteNonQuery()

        ' The script below uses unqualified table names, so it has to run after switching to the
        ' new database.
        conn_1.ChangeDatabase(MSSQL.MysqlDatabase)

        ' All statements are joined into one script and sent in a single ExecuteNonQuery, each
        ' ending with "; " so they stay separate. MySQL commits each CREATE or DROP on its own, so
        ' a failure partway leaves the earlier tables in place. A rerun then skips those tables
        ' through IF NOT EXISTS.
        Dim Sql As New StringBuilder

        ' IF NOT EXISTS leaves an existing table as it is. A column added to this definition does
        ' not reach a database created earlier and needs its own ALTER TABLE.
        Sql.Append("CREATE TABLE IF NOT EXISTS `BUY` (")
        Sql.Append("  `Id` int(11) NOT NULL auto_increment,")
        ' DateInput, DateClose and DateReport are DATE in BUY but varchar in BUY_BACK, so values
        ' copied between the two tables change type on the way.
        Sql.Append("  `DateInput` date default NULL,")
        Sql.Append("  `Time_Input` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `TimeSend` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `CodeBuy` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `IndexMember` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `agent` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `member` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `memberfix` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `ga` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `LotteryType` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Type` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `T3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `T2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `2T1` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `2T2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `3T1` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `GatType` varchar(255) collate utf8_unicode_ci default NULL,")
        ' Price, rate and the other amount columns are text. Comparisons and ORDER BY on them work
        ' by string unless a query casts them, so "100" sorts before "20".
        Sql.Append("  `Price` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `ket` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `status` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `status1` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `DateClose` date default NULL,")
        Sql.Append("  `Time_Close` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `DateReport` date default NULL,")
        Sql.Append("  `nameLottery` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `account` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `namenumber` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `namemember` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `MemData` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `AgData` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `ResultData` text collate utf8_unicode_ci,")
        Sql.Append("  `ResultDataSave` text collate utf8_unicode_ci,")
        Sql.Append("  `codeResult` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `codeInput_Result` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `DataBuyMs` text collate utf8_unicode_ci,")
        Sql.Append("  `ResultMs` text collate utf8_unicode_ci,")
        Sql.Append("  `DataBuyMb` text collate utf8_unicode_ci,")
        Sql.Append("  `ResultMb` text collate utf8_unicode_ci,")
        Sql.Append("  `tn` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `KetMho` text collate utf8_unicode_ci,")
        Sql.Append("  `Ts3F` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Ts3P` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Ts3T` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Ts2F` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Ts2P` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Ts2T` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Dis3F` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Dis3P` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Dis3T` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Dis2F` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Dis2P` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Dis2T` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `PriceKeep` varchar(100) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `PriceKeepMb` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `PriceKeepMs` varchar(555) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `xh` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `r2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `r3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rum3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate3f` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate3p` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate3t` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate2f` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate2t` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate19` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rateAng` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `yodebuy` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `privilege` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  PRIMARY KEY  (`Id`)")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")

        ' BUY_BACK.Id is a NOT NULL varchar primary key without auto_increment, so every insert
        ' has to supply a unique Id. The missing space before the backtick is still valid SQL.
        Sql.Append("CREATE TABLE IF NOT EXISTS`BUY_BACK` (")
        Sql.Append("  `Id` varchar(255) collate utf8_unicode_ci NOT NULL,")
        ' There is no foreign key here, so nothing in the schema ties IdBuy to a row in BUY.
        Sql.Append("  `IdBuy` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `DateInput` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Time_Input` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `CodeBuy` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `IndexMember` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `agent` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `member` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `ga` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `LotteryType` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Type` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Data` text collate utf8_unicode_ci,")
        Sql.Append("  `rate` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `GatType` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Price` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `ket` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `status` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `status1` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `DateClose` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `Time_Close` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `DateReport` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `nameLottery` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `account` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `MemData` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `AgData` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `ResultData` text collate utf8_unicode_ci,")
        Sql.Append("  `codeResult` text collate utf8_unicode_ci,")
        Sql.Append("  `codeInput_Result` text collate utf8_unicode_ci,")
        Sql.Append("  `DataBuyMs` text collate utf8_unicode_ci,")
        Sql.Append("  `ResultMs` text collate utf8_unicode_ci,")
        Sql.Append("  `DataBuyMb` text collate utf8_unicode_ci,")
        Sql.Append("  `ResultMb` text collate utf8_unicode_ci,")
        Sql.Append("  `tn` text collate utf8_unicode_ci,")
        Sql.Append("  `KetMho` text collate utf8_unicode_ci,")
        Sql.Append("  `Ts3F` text collate utf8_unicode_ci,")
        Sql.Append("  `Ts3P` text collate utf8_unicode_ci,")
        Sql.Append("  `Ts3T` text collate utf8_unicode_ci,")
        Sql.Append("  `Ts2F` text collate utf8_unicode_ci,")
        Sql.Append("  `Ts2P` text collate utf8_unicode_ci,")
        Sql.Append("  `Ts2T` text collate utf8_unicode_ci,")
        Sql.Append("  `Dis3F` text collate utf8_unicode_ci,")
        Sql.Append("  `Dis3P` text collate utf8_unicode_ci,")
        Sql.Append("  `Dis3T` text collate utf8_unicode_ci,")
        Sql.Append("  `Dis2F` text collate utf8_unicode_ci,")
        Sql.Append("  `Dis2P` text collate utf8_unicode_ci,")
        Sql.Append("  `Dis2T` text collate utf8_unicode_ci,")
        Sql.Append("  `PriceKeep` varchar(100) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `PriceKeepMb` text collate utf8_unicode_ci,")
        Sql.Append("  `PriceKeepMs` text collate utf8_unicode_ci,")
        Sql.Append("  `xh` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `r2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `r3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rum3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate3f` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate3p` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate3t` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate2f` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate2t` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rate19` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `rateAng` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `yodebuy` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  `privilege` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("  PRIMARY KEY  (`Id`)")
        Sql.Append(") ENGINE=InnoDB DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")

        ' Columns declared without a collate clause take the table default, utf8_unicode_ci.
        Sql.Append("CREATE TABLE IF NOT EXISTS `IRS` ")
        Sql.Append("(`nIRS` int(11) NOT NULL auto_increment,")
        ' CODE is NOT NULL with no default, so inserts have to supply it.
        Sql.Append("`CODE` INT(11) NOT NULL,")
        Sql.Append("`NAME` VARCHAR(255) default NULL,")
        Sql.Append("`CLOSE` date default NULL,")
        Sql.Append("`DATE` date default NULL,")
        Sql.Append("`HOUR` VARCHAR(255) default NULL,")
        Sql.Append("`MINUTE` VARCHAR(255) default NULL,")
        Sql.Append("`RYE` VARCHAR(255) default NULL,")
        Sql.Append("`NOON` VARCHAR(255) default NULL,")
        Sql.Append("`R2` VARCHAR(255) default NULL,")
        Sql.Append("`R3` VARCHAR(255) default NULL,")
        Sql.Append("`SATRAY` VARCHAR(255) default NULL,")
        Sql.Append("`NOTE` VARCHAR(255) default NULL,")
        Sql.Append("`BALANCE` VARCHAR(255) default NULL,")
        Sql.Append("`CUT` VARCHAR(255) default NULL,")
        Sql.Append("`CLEARRATE` VARCHAR(255) default NULL,")
        Sql.Append("`CLEARDISCOUNT` VARCHAR(255) default NULL,")
        Sql.Append("`CURRENCY` VARCHAR(255) default NULL,")
        Sql.Append("`EXCHANGE_RATE` VARCHAR(255) default NULL,")
        Sql.Append("`APPEND_RATE` VARCHAR(255) default NULL,")
        Sql.Append("`STATUS` VARCHAR(255) default NULL,")
        Sql.Append("`TYPE` VARCHAR(255) default NULL,")
        Sql.Append("`R37` VARCHAR(255) default NULL,")
        Sql.Append("`P37` VARCHAR(255) default NULL,")
        Sql.Append("`T37` VARCHAR(255) default NULL,")
        Sql.Append("`R27` VARCHAR(255) default NULL,")
        Sql.Append("`P27` VARCHAR(255) default NULL,")
        Sql.Append("`T27` VARCHAR(255) default NULL,")
        Sql.Append("`R256` VARCHAR(255) default NULL,")
        Sql.Append("`R91` VARCHAR(255) default NULL,")
        Sql.Append("`CODE_2` VARCHAR(255) default NULL,")
        Sql.Append("`CLOSE_TIME` date default NULL,")
        Sql.Append("PRIMARY KEY  (`nIRS`)")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")

        Sql.Append("CREATE TABLE IF NOT EXISTS `MEMBER_LOTHAI` ")
        Sql.Append("(`idMember` int(11) NOT NULL auto_increment,")
        Sql.Append("`CODE` INT(11) NOT NULL,")
        Sql.Append("`NAME` VARCHAR(255) default NULL,")
        Sql.Append("`DATE` date default NULL,")
        Sql.Append("`SUPER_CODE` VARCHAR(255) default NULL,")
        Sql.Append("`SUPER_NAME` VARCHAR(255) default NULL,")
        Sql.Append("`CLEAR` VARCHAR(255) default NULL,")
        Sql.Append("`AGENT_RATE` VARCHAR(255) default NULL,")
        Sql.Append("`MEMBER_RATE` VARCHAR(255) default NULL,")
        Sql.Append("`BUY_PRICE` VARCHAR(255) default NULL,")
        Sql.Append("`KEEP_PRICE` VARCHAR(255) default NULL,")
        Sql.Append("`IRS_ID` VARCHAR(255) default NULL,")
        Sql.Append("`ACCOUNT` VARCHAR(255) default NULL,")
        Sql.Append("`PRIVILEGE` VARCHAR(255) default NULL,")
        Sql.Append("`LEVEL` VARCHAR(255) default NULL,")
        Sql.Append("`LIMIT_RUM` VARCHAR(255) default NULL,")
        Sql.Append("`CAL_REPORT` VARCHAR(255) default NULL,")
        Sql.Append("`ID_CODE` VARCHAR(255) default NULL,")
        Sql.Append("`STATUS` VARCHAR(255) default NULL,")
        Sql.Append("`LIMITRUM_ID` VARCHAR(255) default NULL,")
        ' GROUP is a reserved word in MySQL, so every query that names this column has to quote it
        ' in backticks.
        Sql.Append("`GROUP` VARCHAR(255) default NULL,")
        Sql.Append("PRIMARY KEY  (`idMember`)")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")

        Dim limitRumStart As Integer = Sql.Length
        Sql.Append("CREATE TABLE IF NOT EXISTS `LIMIT_RUM` ")
        Sql.Append("(`idLimith` int(11) NOT NULL auto_increment,")
        Sql.Append("`CODE` INT(11) NOT NULL,")
        Sql.Append("`NAME` VARCHAR(255) default NULL,")
        Sql.Append("`DATE` date default NULL,")
        Sql.Append("`r2` VARCHAR(255) default NULL,")
        Sql.Append("`r3` VARCHAR(255) default NULL,")
        Sql.Append("`rt37` VARCHAR(255) default NULL,")
        Sql.Append("`t37` VARCHAR(255) default NULL,")
        Sql.Append("`rp37` VARCHAR(255) default NULL,")
        Sql.Append("`p37` VARCHAR(255) default NULL,")
        Sql.Append("`rt27` VARCHAR(255) default NULL,")
        Sql.Append("`t27` VARCHAR(255) default NULL,")
        Sql.Append("`rp27` VARCHAR(255) default NULL,")
        Sql.Append("`p27` VARCHAR(255) default NULL,")
        Sql.Append("`r192` VARCHAR(255) default NULL,")
        Sql.Append("`rang2d` VARCHAR(255) default NULL,")
        Sql.Append("`r27` VARCHAR(255) default NULL,")
        Sql.Append("`r37` VARCHAR(255) default NULL,")
        Sql.Append("`r23` VARCHAR(255) default NULL,")
        Sql.Append("`r33` VARCHAR(255) default NULL,")
        Sql.Append("`r29` VARCHAR(255) default NULL,")
        Sql.Append("`r39` VARCHAR(255) default NULL,")
        Sql.Append("`r25` VARCHAR(255) default NULL,")
        Sql.Append("`r35` VARCHAR(255) default NULL,")
        Sql.Append("`r28` VARCHAR(255) default NULL,")
        Sql.Append("`r38` VARCHAR(255) default NULL,")
        Sql.Append("`r24` VARCHAR(255) default NULL,")
        Sql.Append("`r34` VARCHAR(255) default NULL,")
        Sql.Append("`r22` VARCHAR(255) default NULL,")
        Sql.Append("`r32` VARCHAR(255) default NULL,")
        Sql.Append("`r21` VARCHAR(255) default NULL,")
        Sql.Append("`r31` VARCHAR(255) default NULL,")
        Sql.Append("`r26` VARCHAR(255) default NULL,")
        Sql.Append("`r36` VARCHAR(255) default NULL,")
        Sql.Append("`r66` VARCHAR(255) default NULL,")
        Sql.Append("`r67` VARCHAR(255) default NULL,")
        Sql.Append("`rang3d` VARCHAR(255) default NULL,")
        Sql.Append("`r19_2` VARCHAR(255) default NULL,")
        Sql.Append("`r19_3` VARCHAR(255) default NULL,")
        Sql.Append("`192p` VARCHAR(255) default NULL,")
        Sql.Append("`2dp` VARCHAR(255) default NULL,")
        Sql.Append("`r37p` VARCHAR(255) default NULL,")
        Sql.Append("`r27p` VARCHAR(255) default NULL,")
        Sql.Append("`r335` VARCHAR(255) default NULL,")
        Sql.Append("`r335001` VARCHAR(255) default NULL,")
        Sql.Append("`r335002` VARCHAR(255) default NULL,")
        Sql.Append("`r335003` VARCHAR(255) default NULL,")
        Sql.Append("`r335004` VARCHAR(255) default NULL,")
        Sql.Append("`r335005` VARCHAR(255) default NULL,")
        Sql.Append("`r335006` VARCHAR(255) default NULL,")
        Sql.Append("`r335007` VARCHAR(255) default NULL,")
        Sql.Append("`r335008` VARCHAR(255) default NULL,")
        Sql.Append("`r335009` VARCHAR(255) default NULL,")
        Sql.Append("`r335010` VARCHAR(255) default NULL,")
        Sql.Append("`r22_01` VARCHAR(255) default NULL,")
        Sql.Append("`r22_02` VARCHAR(255) default NULL,")
        Sql.Append("`r22_03` VARCHAR(255) default NULL,")
        Sql.Append("`r22_04` VARCHAR(255) default NULL,")
        Sql.Append("`r22_05` VARCHAR(255) default NULL,")
        Sql.Append("`r22_06` VARCHAR(255) default NULL,")
        Sql.Append("`r22_07` VARCHAR(255) default NULL,")
        Sql.Append("`r22_08` VARCHAR(255) default NULL,")
        Sql.Append("`r22_09` VARCHAR(255) default NULL,")
        Sql.Append("`r22_10` VARCHAR(255) default NULL,")
        Sql.Append("`r22_11` VARCHAR(255) default NULL,")
        Sql.Append("`r22_12` VARCHAR(255) default NULL,")
        Sql.Append("`r22_13` VARCHAR(255) default NULL,")
        Sql.Append("`r22_14` VARCHAR(255) default NULL,")
        Sql.Append("`r22_15` VARCHAR(255) default NULL,")
        Sql.Append("`r22_16` VARCHAR(255) default NULL,")
        Sql.Append("`r22_17` VARCHAR(255) default NULL,")
        Sql.Append("`r22_18` VARCHAR(255) default NULL,")
        Sql.Append("`r22_19` VARCHAR(255) default NULL,")
        Sql.Append("`r22_20` VARCHAR(255) default NULL,")
        Sql.Append("`r22_21` VARCHAR(255) default NULL,")
        Sql.Append("`r22_22` VARCHAR(255) default NULL,")
        Sql.Append("`r22_23` VARCHAR(255) default NULL,")
        Sql.Append("`r22_24` VARCHAR(255) default NULL,")
        Sql.Append("`r22_25` VARCHAR(255) default NULL,")
        Sql.Append("`r22_26` VARCHAR(255) default NULL,")
        Sql.Append("`r22_27` VARCHAR(255) default NULL,")
        Sql.Append("`r22_28` VARCHAR(255) default NULL,")
        Sql.Append("`r22_29` VARCHAR(255) default NULL,")
        Sql.Append("`r22_30` VARCHAR(255) default NULL,")
        Sql.Append("`r22_31` VARCHAR(255) default NULL,")
        Sql.Append("`r22_32` VARCHAR(255) default NULL,")
        Sql.Append("`r22_33` VARCHAR(255) default NULL,")
        Sql.Append("`r22_34` VARCHAR(255) default NULL,")
        Sql.Append("`r22_35` VARCHAR(255) default NULL,")
        Sql.Append("`r22_36` VARCHAR(255) default NULL,")
        Sql.Append("`r22_37` VARCHAR(255) default NULL,")
        Sql.Append("`r22_38` VARCHAR(255) default NULL,")
        Sql.Append("`r22_39` VARCHAR(255) default NULL,")
        Sql.Append("`r22_40` VARCHAR(255) default NULL,")
        Sql.Append("`r22_41` VARCHAR(255) default NULL,")
        Sql.Append("`r22_42` VARCHAR(255) default NULL,")
        Sql.Append("`r22_43` VARCHAR(255) default NULL,")
        Sql.Append("`r22_44` VARCHAR(255) default NULL,")
        Sql.Append("`r22_45` VARCHAR(255) default NULL,")
        Sql.Append("`r22_46` VARCHAR(255) default NULL,")
        Sql.Append("`r22_47` VARCHAR(255) default NULL,")
        Sql.Append("`r22_48` VARCHAR(255) default NULL,")
        Sql.Append("`r22_49` VARCHAR(255) default NULL,")
        Sql.Append("`r22_50` VARCHAR(255) default NULL,")
        Sql.Append("`r22_51` VARCHAR(255) default NULL,")
        Sql.Append("`r22_52` VARCHAR(255) default NULL,")
        Sql.Append("`r22_53` VARCHAR(255) default NULL,")
        Sql.Append("`r22_54` VARCHAR(255) default NULL,")
        Sql.Append("`r22_55` VARCHAR(255) default NULL,")
        Sql.Append("`r22_56` VARCHAR(255) default NULL,")
        Sql.Append("`r22_57` VARCHAR(255) default NULL,")
        Sql.Append("`r22_58` VARCHAR(255) default NULL,")
        Sql.Append("`r22_59` VARCHAR(255) default NULL,")
        Sql.Append("`r22_60` VARCHAR(255) default NULL,")
        Sql.Append("`r22_61` VARCHAR(255) default NULL,")
        Sql.Append("`r22_62` VARCHAR(255) default NULL,")
        Sql.Append("`r22_63` VARCHAR(255) default NULL,")
        Sql.Append("`r22_64` VARCHAR(255) default NULL,")
        Sql.Append("`r22_65` VARCHAR(255) default NULL,")
        Sql.Append("`r22_66` VARCHAR(255) default NULL,")
        Sql.Append("`r22_67` VARCHAR(255) default NULL,")
        Sql.Append("`r22_68` VARCHAR(255) default NULL,")
        Sql.Append("`r22_69` VARCHAR(255) default NULL,")
        Sql.Append("`r22_70` VARCHAR(255) default NULL,")
        Sql.Append("`r22_71` VARCHAR(255) default NULL,")
        Sql.Append("`r22_72` VARCHAR(255) default NULL,")
        Sql.Append("`r22_73` VARCHAR(255) default NULL,")
        Sql.Append("`r22_74` VARCHAR(255) default NULL,")
        Sql.Append("`r22_75` VARCHAR(255) default NULL,")
        Sql.Append("`r22_76` VARCHAR(255) default NULL,")
        Sql.Append("`r22_77` VARCHAR(255) default NULL,")
        Sql.Append("`r22_78` VARCHAR(255) default NULL,")
        Sql.Append("`r22_79` VARCHAR(255) default NULL,")
        Sql.Append("`r22_80` VARCHAR(255) default NULL,")
        Sql.Append("`r22_81` VARCHAR(255) default NULL,")
        Sql.Append("`r22_82` VARCHAR(255) default NULL,")
        Sql.Append("`r22_83` VARCHAR(255) default NULL,")
        Sql.Append("`r22_84` VARCHAR(255) default NULL,")
        Sql.Append("`r22_85` VARCHAR(255) default NULL,")
        Sql.Append("`r22_86` VARCHAR(255) default NULL,")
        Sql.Append("`r22_87` VARCHAR(255) default NULL,")
        Sql.Append("`r22_88` VARCHAR(255) default NULL,")
        Sql.Append("`r22_89` VARCHAR(255) default NULL,")
        Sql.Append("`r22_90` VARCHAR(255) default NULL,")
        Sql.Append("`r22_91` VARCHAR(255) default NULL,")
        Sql.Append("`r22_92` VARCHAR(255) default NULL,")
        Sql.Append("`r22_93` VARCHAR(255) default NULL,")
        Sql.Append("`r22_94` VARCHAR(255) default NULL,")
        Sql.Append("`r22_95` VARCHAR(255) default NULL,")
        Sql.Append("`r22_96` VARCHAR(255) default NULL,")
        Sql.Append("`r22_97` VARCHAR(255) default NULL,")
        Sql.Append("`r22_98` VARCHAR(255) default NULL,")
        Sql.Append("`r22_99` VARCHAR(255) default NULL,")
        Sql.Append("`r22_00` VARCHAR(255) default NULL,")
        Sql.Append("`r19_0` VARCHAR(255) default NULL,")
        Sql.Append("`192_0_0p` VARCHAR(255) default NULL,")
        Sql.Append("`2d_0_0p` VARCHAR(255) default NULL,")
        Sql.Append("`r37_0_0p` VARCHAR(255) default NULL,")
        Sql.Append("`r27_0_0p` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_05` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050001` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050002` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050003` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050004` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050005` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050006` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050007` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050008` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050009` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_050010` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_01` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_02` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_03` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_04` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_05` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_06` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_07` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_08` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_09` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_10` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_11` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_12` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_13` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_14` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_15` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_16` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_17` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_18` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_19` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_20` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_21` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_22` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_23` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_24` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_25` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_26` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_27` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_28` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_29` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_30` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_31` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_32` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_33` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_34` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_35` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_36` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_37` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_38` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_39` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_40` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_41` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_42` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_43` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_44` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_45` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_46` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_47` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_48` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_49` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_50` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_51` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_52` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_53` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_54` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_55` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_56` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_57` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_58` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_59` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_60` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_61` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_62` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_63` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_64` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_65` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_66` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_67` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_68` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_69` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_70` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_71` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_72` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_73` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_74` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_75` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_76` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_77` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_78` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_79` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_80` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_81` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_82` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_83` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_84` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_85` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_86` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_87` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_88` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_89` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_90` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_91` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_92` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_93` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_94` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_95` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_96` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_97` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_98` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_99` VARCHAR(255) default NULL,")
        Sql.Append("`r2_0_0_00` VARCHAR(255) default NULL,")
        Sql.Append("`r19_0_0` VARCHAR(255) default NULL,")
        Sql.Append("`192_0_0_0p` VARCHAR(255) default NULL,")
        Sql.Append("`2d_0_0_0p` VARCHAR(255) default NULL,")
        Sql.Append("`r37_0_0_0p` VARCHAR(255) default NULL,")
        Sql.Append("`r27_0_0_0p` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_005` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000001` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000002` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000003` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000004` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000005` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000006` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000007` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000008` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000009` VARCHAR(255) default NULL,")
        Sql.Append("`r3_0_0_0_000010` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010002` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010022` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010032` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010042` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010052` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010062` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010072` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010082` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010092` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010012` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010102` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010112` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010122` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010132` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010142` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010152` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010162` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010172` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010182` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010192` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010202` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010222` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010232` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010242` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010252` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010262` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010272` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010282` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010292` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_01` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_02` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_03` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_04` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_05` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_06` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_07` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_08` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_09` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_10` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_11` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_12` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_13` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_14` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_15` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_16` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_17` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_18` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_19` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_20` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_21` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_22` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_23` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_24` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_25` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_26` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_27` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_28` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_29` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_30` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_31` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_32` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_33` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_34` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_35` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_36` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_37` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_38` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_39` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_40` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_41` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_42` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_43` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_44` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_45` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_46` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_47` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_48` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_49` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_50` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_51` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_52` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_53` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_54` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_55` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_56` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_57` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_58` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_59` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_60` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_61` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_62` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_63` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_64` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_65` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_66` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_67` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_68` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_69` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_70` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_71` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_72` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_73` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_74` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_75` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_76` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_77` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_78` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_79` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_80` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_81` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_82` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_83` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_84` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_85` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_86` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_87` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_88` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_89` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_90` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_91` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_92` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_93` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_94` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_95` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_96` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_97` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_98` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_99` VARCHAR(255) default NULL,")
        Sql.Append("`r22_010212_00` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_01` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_02` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_03` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_04` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_05` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_06` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_07` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_08` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_09` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_10` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_11` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_12` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_13` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_14` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_15` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_16` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_17` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_18` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_19` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_20` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_21` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_22` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_23` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_24` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_25` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_26` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_27` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_28` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_29` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_30` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_31` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_32` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_33` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_34` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_35` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_36` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_37` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_38` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_39` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_40` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_41` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_42` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_43` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_44` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_45` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_46` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_47` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_48` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_49` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_50` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_51` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_52` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_53` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_54` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_55` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_56` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_57` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_58` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_59` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_60` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_61` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_62` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_63` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_64` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_65` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_66` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_67` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_68` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_69` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_70` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_71` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_72` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_73` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_74` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_75` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_76` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_77` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_78` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_79` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_80` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_81` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_82` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_83` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_84` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_85` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_86` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_87` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_88` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_89` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_90` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_91` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_92` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_93` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_94` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_95` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_96` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_97` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_98` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_99` VARCHAR(255) default NULL,")
        Sql.Append("`r22_0_00` VARCHAR(255) default NULL,")
        Sql.Append("`S1` VARCHAR(255) default NULL,")
        Sql.Append("`S2` LONGTEXT default NULL,")
        Sql.Append("PRIMARY KEY  (`idLimith`)")
        Sql.Append(") ENGINE=MyISAM  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")
        ' No MySQL row holds more than 65,535 bytes, and LIMIT_RUM's 509 VARCHAR(255) utf8 columns
        ' would need six times that: they are TEXT, which counts a few bytes each, in MyISAM, as
        ' InnoDB can't keep so many TEXT columns in one row either.
        Sql.Replace("VARCHAR(255)", "TEXT", limitRumStart, Sql.Length - limitRumStart)

        Sql.Append("CREATE TABLE IF NOT EXISTS `CUS_LOTHAI` ")
        Sql.Append("(`Id` int(11) NOT NULL auto_increment,")
        Sql.Append("`DATE` date default NULL,")
        Sql.Append("`TIME` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`CODE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`MEMBER` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`GAT` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`PRICE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`DISCOUNT` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`LOTTERY_NUM` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`RESULT_ID` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`RATE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`TYPE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`GAT_TYPE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`NOTE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`R3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`P3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`S3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`R2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`P2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`S2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`AGENT_R3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`AGENT_S3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`AGENT_P3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`AGENT_R2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`AGENT_S2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`AGENT_P2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`MEMBER_R3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`MEMBER_S3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`MEMBER_P3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`MEMBER_R2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`MEMBER_S2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`MEMBER_P2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`PK` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`PK_MAX` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`KEEPER` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`ISSUE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`VERSION` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`LOCK_PAYMENT_RATE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`AGENT_CLEAR` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`STATUS` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`OPEN_ID` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`ACTION` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`AMOUNT` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`BALANCE` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("PRIMARY KEY  (`Id`)")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")

        ' date_check and close_time are text here, so range conditions on them compare strings,
        ' not dates.
        Sql.Append("CREATE TABLE IF NOT EXISTS `LOTTERY` ")
        Sql.Append("(`Id` int(11) NOT NULL auto_increment,")
        Sql.Append("`date_check` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`close_time` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`round_no` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`name` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`r4` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`r3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`u3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`d3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`r2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`r2b` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`u2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`u2b` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`d2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`d2b` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`bot_f_3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`bot_t_3` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`bot_f_2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`bot_t_2` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`bot3_update` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`bot2_update` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("PRIMARY KEY  (`Id`)")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")

        Dim memberStart As Integer = Sql.Length
        Sql.Append("CREATE TABLE IF NOT EXISTS `MEMBER` ")
        Sql.Append("(`Id` int(11) NOT NULL auto_increment,")
        Sql.Append("`code` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`name` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`full_name` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`promoter` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`pro_full_name` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`account` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`is_agent` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`pay_discount` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`rate` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`lottery_type` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`gat_up_down_rate` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`link` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`id_code` varchar(255) collate utf8_unicode_ci default NULL,")
        ' frmImportExcelData inserts its members by position, nine values: MEMBER shows only the
        ' nine columns below; the ones above are INVISIBLE, which such an insert leaves to their
        ' default.
        Sql.Replace(" default NULL,", " default NULL INVISIBLE,", memberStart, Sql.Length - memberStart)
        Sql.Replace("auto_increment,", "auto_increment INVISIBLE,", memberStart, Sql.Length - memberStart)
        Sql.Append("`tableid` varchar(255) default NULL,")
        For i As Integer = 2 To 9
            Sql.Append("`c" & i & "` varchar(255) default NULL,")
        Next
        Sql.Append("PRIMARY KEY  (`Id`)")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")

        Sql.Append("CREATE TABLE IF NOT EXISTS `LIMIT_BUY` ")
        Sql.Append("(`Id` int(11) NOT NULL auto_increment,")
        Sql.Append("`name` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`pl` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`3top` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`3tod` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`3bot` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`3but` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`2top` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`2bot` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`run` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`runp` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("PRIMARY KEY  (`Id`)")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")

        Sql.Append("CREATE TABLE IF NOT EXISTS `HOT_NUMBER` ")
        Sql.Append("(`Id` int(11) NOT NULL auto_increment,")
        Sql.Append("`date` date default NULL,")
        Sql.Append("`name` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`nlimit` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`pay` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`3f` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`3t` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`3b` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`3bb` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`2t` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`2b` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`2bb` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`run` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`run1` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("`close_time` varchar(255) collate utf8_unicode_ci default NULL,")
        Sql.Append("PRIMARY KEY  (`Id`)")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")
        ' The tables of the start, login, users, online users, settings, new period and delete jobs.

        ' The tables of the bet entry jobs (Thai and Lao).

        ' The tables of the imports, top numbers and limits, send-out and account book jobs.
        ' Each of these tables has an auto-increment key, first, and text columns; a column written
        ' "name type" gets that type. FirstRow gives a table that a screen reads as Rows(0), with
        ' nothing filling it first, one row of the plainest values.
        Dim AppendTable = Sub(name As String, key As String, columns As String())
                              Sql.Append("CREATE TABLE IF NOT EXISTS `" & name & "` (`" & key & "` int(11) NOT NULL auto_increment,")
                              For Each c As String In columns
                                  Sql.Append(If(c.Contains(" "), "`" & c.Replace(" ", "` ") & " default NULL,", "`" & c & "` varchar(255) default NULL,"))
                              Next
                              Sql.Append("PRIMARY KEY  (`" & key & "`)")
                              Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")
                          End Sub
        Dim FirstRow = Sub(name As String, columns As String(), value As String)
                           Sql.Append("INSERT INTO `" & name & "` (`" & String.Join("`,`", columns) & "`) SELECT " & String.Join(",", Enumerable.Repeat(value, columns.Length)) & " FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM `" & name & "`); ")
                       End Sub
        Dim Numbered = Function(prefixes As String(), first As Integer, last As Integer, suffix As String) prefixes.SelectMany(Function(p) Enumerable.Range(first, last - first + 1).Select(Function(i) p & i & suffix)).ToArray()

        ' The imports. frmImportExcelData puts nine values by position into member (the columns
        ' that MEMBER shows, above), lotto, member_laos and lotto_laos; the other columns of lotto
        ' are INVISIBLE, so such an insert leaves them to their default.
        Sql.Append("CREATE TABLE IF NOT EXISTS `lotto` (")
        For i As Integer = 1 To 9
            Sql.Append("`c" & i & "` varchar(255) default NULL,")
        Next
        ' FrmSettings2 shows the kept (status 2) and closed (status 3) number of each bet kind.
        Sql.Append("`num` varchar(255) default NULL INVISIBLE,")
        Sql.Append("`list` varchar(255) default NULL INVISIBLE,")
        Sql.Append("`status` int(11) default NULL INVISIBLE")
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")
        Sql.Append("CREATE TABLE IF NOT EXISTS `lotto_laos` LIKE `lotto`; ")
        Sql.Append("CREATE TABLE IF NOT EXISTS `member_laos` (`tableid` varchar(255) default NULL")
        For i As Integer = 2 To 9
            Sql.Append(",`c" & i & "` varchar(255) default NULL")
        Next
        Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")
        AppendTable("customer", "Id", {"name", "DBname", "Admin_customer_ALL"})
        AppendTable("t1", "Id", {"NUMBERS", "DOWN_PAY", "UP_PAY", "WIN int(11)", "NAME", "MYNAMEID", "CUST", "DESTS"})
        AppendTable("tblcustomer", "Id", {"MEMBER_CODE", "MEMBER_NAME"})
        ' The next page is MAX(PAGE) + 1, so pages compare as numbers.
        AppendTable("TBLDATA", "Id", {"NUM", "VALUE", "VALUE_TOD", "VALUE_BACK", "BET_TYPE", "PC_NAME", "TIME_RECCORD", "USER_LOGIN", "PAGE decimal(18,2)"})
        AppendTable("CUST", "Id", {"CUST_CODE", "CUST_NAME", "cust_id", "parent_id", "cust_page"})
        AppendTable("LOTTO_SELL", "Id", {"NUMBER", "PRICE", "PERCENT_FALSE", "PERCENT_TOD", "BET_TYPE", "COMPUTER_NAME", "DATE_SELL", "COMPUTER_NAME_CUSTOMER", "PAGE"})
        ' The customer's credit, which the LINE import checks (LottoModule.CheckPriceAmountThai_Cust).
        AppendTable("customers", "Id", {"c_id", "customers_limits_total"})
        AppendTable("bill_temp", "Id", {"c_id", "bill_temp_id", "bill_date", "buy_date", "buy_time", "bill_member", "bill_amount", "bill_type2", "bill_price", "bill_status", "limits_id"})
        AppendTable("tbl_cust", "Id", {"cust_nameCustomer", "cust_code"})
        AppendTable("tbl_imexpot", "ID_imexpot", {"tiger", "price", "price3top", "price3tod", "typedate", "cust_name", "import_date", "cust_code", "pageNOW"})
        ' The customer search that the entry screens open (FrmFindCust).
        AppendTable("lotto_customer", "Id", {"CUST_NAME", "memo"})

        ' Top numbers and limits: FrmSettings2's limits (its row with refer 0) and held numbers,
        ' the keep amounts of FrmTOP and FrmTOPSend (one settings row) and FrmTOP's number sets.
        Dim comLimits As String() = Numbered({"2UP", "3UP", "2DOwn", "3DOwn", "2tod", "3tod", "RUN_UP", "RUN_Down"}, 1, 6, "").Concat({"2UPmax", "3UPmax", "2DOwnMax", "3DOwnMax", "2todMax", "3todMax", "RUN_UPMax", "RUN_DownMax", "Notify_un"}).ToArray()
        AppendTable("tb_COM", "Id", {"refer"}.Concat(comLimits).ToArray())
        FirstRow("tb_COM", {"refer"}.Concat(comLimits).ToArray(), "'0'")
        AppendTable("uncle", "Id", {"catagory", "gay"})
        Dim keeps As String() = {"KEEP_2_TOP", "KEEP_2_DOWN", "KEEP_3_TOP", "KEEP_3_DOWN", "keep_2_tod", "keep_3_tod", "KEEP_RUN_UP", "KEEP_RUN_down", "2up", "2down", "3up", "3down", "2Tod", "3Tod", "RunUp", "RunDown"}
        AppendTable("settings", "Id", keeps)
        FirstRow("settings", keeps, "'0'")
        AppendTable("custom", "Id", {})
        AppendTable("number_set", "id", {"number_in_data", "rate_win", "number_out_data", "rate_lose", "when_to_win", "number_price_win", "group_data", "detail_data"})

        ' Send-out: FrmTOPSendServer's keep amounts and limits (configs), its dealers
        ' (lotto_Expire_math), what it sends (lotto_send_server_*, one row for each send, bet kind
        ' and number); FrmTOPSend's report heading; FrmTOPwin_KEEP_OLD's rates and restrictions.
        Dim configs As String() = {"keep2a", "keep2b", "keep3a", "keep3b", "keep2c", "keep3c", "keep_run_a", "keep_run_b", "M_2upMax", "M_3upMax", "M_2downMax", "M_3downMax", "M_2todMax", "M_3todMax", "M_runUpMax", "M_runDownMax"}
        AppendTable("configs", "Id", configs)
        FirstRow("configs", configs, "'0'")
        AppendTable("lotto_Expire_math", "Id", {"c_value int(11)", "c_Name", "c_id int(11)", "c_Counter", "C_Cut_Type", "cut02B", "cut03B", "cut02L", "cut03L", "cut02T", "cut03T", "cut18C", "flag_RunDiff", "cut03TBox"})
        For Each staging As String In {"lotto_send_server_keep", "lotto_send_server_before_distribute", "lotto_send_server_after_distribute"}
            Sql.Append("CREATE TABLE IF NOT EXISTS `" & staging & "` (`S_ID` int(11) NOT NULL,`L_type` varchar(100) NOT NULL,`L_number` varchar(100) NOT NULL,`A_price` varchar(255) default NULL,")
            If staging = "lotto_send_server_keep" Then Sql.Append("`S_count` varchar(255) default NULL,`S_dateCreate` varchar(255) default NULL,")
            Sql.Append("PRIMARY KEY  (`S_ID`,`L_type`,`L_number`)")
            Sql.Append(") ENGINE=InnoDB  DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci; ")
        Next
        AppendTable("Head_tob", "Id", {"Sblank1", "Stitle", "Sname", "top"})
        FirstRow("Head_tob", {"Sblank1", "Stitle", "Sname", "top"}, "''")
        Dim rates As String() = {"x2up", "x2down", "x3up", "x3down", "x2tod", "x3tod", "xrunUp", "xrunDown"}
        AppendTable("lotto_config_tb", "Id", rates.Concat(rates.Select(Function(r) "EPR_" & r)).ToArray())
        FirstRow("lotto_config_tb", rates.Concat(rates.Select(Function(r) "EPR_" & r)).ToArray(), "'0'")
        ' weekend: whether FrmLottoMainF5_NEW's screenshot keeps the empty lines.
        Dim restricted As String() = {"poen_BUY_2UP", "poen_BUY_3UP", "poen_BUY_2down", "poen_BUY_3down", "poen_BUY_3tod", "poen_BUY_2tod", "poen_BUY_runup", "poen_BUY_rundown", "weekend"}
        AppendTable("setting", "Id", restricted)
        FirstRow("setting", restricted, "'False'")
        ' frmMain1's export of the last draw (ButtonItem47).
        AppendTable("lotto_runningnumber", "Id", {"date", "prize_first", "prize_front3", "prize_last3", "prize_last2", "running_up", "running_down", "number", "number_type"})
        AppendTable("listrunning_now", "Id", {"listrunning_no", "listrunning_netprice", "listrunning_type"})

        ' The account book: FrmLottoMainF5 (the older sheet), FrmLottoMainF5_NEW, FrmAccount.
        AppendTable("tb_setbranchs", "Id", {"datestart date", "dateend double", "name_branch", "phone", "tringpay_date", "open_date", "close_date"})
        AppendTable("tb_setup", "Id", {"sql tinyint(1)"})
        AppendTable("p2_F5_Add", "Id", {"p2id int(11)", "branch_id int(11)", "stat_amount int(11)", "paylotto", "punit2", "punit3", "pcom", "pshare1345", "punitruntot", "pf1245", "paybilltotal", "punit2down", "punit3down", "punitruntop", "punitrundown", "com_limit_p2T", "com_limit_p3T", "LT2up", "LT3up", "LT2down", "LT3d", "LT3u", "LTrun1up", "LTrun1down", "LT2tod"})
        AppendTable("re_F5_Add", "Id", {"p2id int(11)", "r1", "r2", "c1", "c2", "c3", "c4", "c5", "c6", "t1", "t2", "t3", "t4"})
        AppendTable("tb_print_detail", "id", {"F5_ID int(11)", "PP_t3_1", "PP_t3_dif"})
        AppendTable("tb_data1", "Id", {"F5_ID int(11)", "Print_ID", "F5_NAME"}.Concat(Numbered({"PA", "PH", "PP"}, 1, 9, "")).Concat({"PA11", "PH11", "PP11", "T3T1", "T3T2", "T4T1", "T4T2", "T5T1", "T5T2", "TT1", "TT2", "TT3_TEXT", "TT3"}).Concat(Numbered({"PTT"}, 1, 9, "")).Concat({"PP_THANG", "BRANCH_ID", "NPP1", "NPP2", "NPH1", "NPH2", "NNT1", "NNT2"}).Concat(Numbered({"PC"}, 0, 12, "")).Concat({"t4_start", "t4_end", "t5_start", "t5_end", "t4_start_h", "t4_end_h", "t5_start_h", "t5_end_h", "t4_start_p", "t4_end_p"}).ToArray())
        AppendTable("BRANCH", "Id", {"Open_Date date", "Customer_Code", "Customer_Name", "Phone_No", "Other_Phone_No", "W100", "W200", "W300", "W400", "W500", "R100", "R200", "Road", "Branch_id int(11)", "Branch_CSHID", "Branch_Name1", "Branch_Name2", "Branch_Address1", "Branch_Address2", "Branch_Tel", "Tax_ID", "Branch_CODE"})
        Dim limited As String() = {"อั้น_2UP", "อั้น_3UP", "อั้น_2DOWN", "อั้น_3DOWN", "อั้น_2TOD", "อั้น_3TOD", "อั้น_RUNUP", "อั้น_RUNDOWN"}
        AppendTable("BRANCH_CHANGE", "Id", {"Branch_ID int(11)", "Order_Number int(11)", "ค้างเก่า"}.Concat(Numbered({"p", "W"}, 1, 11, "")).Concat(limited).ToArray())
        AppendTable("f5", "ID", {"BID int(11)", "branch_id int(11)", "NAME", "m_code", "Nameman", "ค้างเก่า", "จ่ายก่อน", "ชำระ", "พิเศษ", "ยอดตก", "ยอดสูญเสีย", "เก็บจ่าย", "F5_pay1", "F5_debt_old", "F5_F3_ID"})
        AppendTable("F5_num", "ID", {"f5ID int(11)", "s_2up", "c_2up", "S_3TD", "C_3TD", "S_2D", "S_RUNB", "C_2D", "C_RUNB", "b_2up", "R_2D", "R_3up", "R_2up1", "LA_Top2", "LA_2D1", "LA_2down", "LA_WinClose", "TL", "BC", "FC", "FCC", "FX", "LC"})
        AppendTable("f5_detail", "Id", {"F5_DETAIL_BILL int(11)", "F5_DETAIL_F5_ID int(11)", "F5_TEXT_ID", "F5_DETAIL_COUNT", "F5_DETAIL_SALE", "F5_DETAIL_END", "F5_DETAIL_END_BAHT", "F5_DETAIL_PAY", "F5_DETAIL_PAY1", "F5_DETAIL_PAY2", "F5_DETAIL_PAY_DEBT_OLD", "F5_DETAIL_PAY_LOST", "F5_DETAIL_PAY_LOST_NEW", "F5_DETAIL_PAY_PAY_FOR", "F5_DETAIL_PAY_PAY_USR", "F5_DETAIL_PAY_REMAIN", "F5_DETAIL_PAY_TOTAL"}.Concat(Numbered({"F5_TEXT_BELOW", "F5_TEXT_TOP", "F5_AMT_PAY", "F5_AMT_SALE", "P", "W"}, 1, 11, "")).ToArray())
        AppendTable("F5_Lotto", "Id", {"F5_Lotto_ref int(11)", "amt_bf", "TOTAL_AMT_OVER"})
        AppendTable("F5_Lotto_DETAIL", "Id", {"F5_Lotto_DETAIL_ref int(11)", "F5_Lotto_ref", "F5_lotto_name"}.Concat(Numbered({"W", "B"}, 1, 11, "")).Concat(Numbered({"W", "P"}, 1, 11, "_num")).Concat({"sum_price", "sum_win", "remark", "F5_type", "L1", "CarLoss", "BuyBefore", "L2", "SumGrid", "over", "TOTAL_AMT", "PAY", "F5_Reciever", "LOSS", "last_amt", "cntr", "Branch_ID", "save_date datetime", "update_date datetime"}).ToArray())
        AppendTable("F5_Lotto_DETAIL_A", "Id", {"F5_Lotto_DETAIL_ref int(11)", "Branch_ID"}.Concat(Numbered({"W", "B"}, 1, 11, "")).ToArray())
        AppendTable("BANK_ACCOUNT", "id", {"ชื้อบัญชี", "ธนาคาร", "สาขา", "จังหวัด", "BA_type", "เลขที่บัญชี", "BA_Branch2"})

        ' The views are dropped and created again on every run because MySQL expands SELECT * into
        ' a fixed column list when a view is created. Recreating them makes each view match the
        ' columns its table has at that moment, including a table that already existed with an
        ' older layout.
        Sql.Append("DROP VIEW IF EXISTS `VIEW_BUY`; ")
        ' SQL SECURITY DEFINER makes queries through the view run with the privileges of
        ' MysqlUsername at host `%`, not those of the account that queries it. Naming a definer
        ' other than the current account needs extra server privileges.
        Sql.Append("CREATE ALGORITHM=UNDEFINED DEFINER=`" & Replace(MSSQL.MysqlUsername, "`", "``") & "`@`%` SQL SECURITY DEFINER VIEW `VIEW_BUY` AS SELECT * FROM `BUY`; ")
        Sql.Append("DROP VIEW IF EXISTS `VIEW_BUY_BACK`; ")
        Sql.Append("CREATE ALGORITHM=UNDEFINED DEFINER=`" & Replace(MSSQL.MysqlUsername, "`", "``") & "`@`%` SQL SECURITY DEFINER VIEW `VIEW_BUY_BACK` AS SELECT * FROM `BUY_BACK`;")

        ' Execution of the script stops at the first statement that fails, and the exception
        ' leaves this method before the success box.
        sql_1 = New MySqlCommand(Sql.ToString(), conn_1)
        sql_1.ExecuteNonQuery()

        conn_1.Close()
        ' Reached only when every statement in the script succeeded.
        MessageBox.Show("Database : " & MSSQL.MysqlDatabase & " Created.", "Create datebase", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Runs Command on the shared conn_MYSQL and returns every result set. Errors are not thrown:
    ''' the message is shown in a box, stored in DataError, and an empty placeholder table TB1 is
    ''' returned. DataError = "" is the success signal that connectMy tests.
    ''' </summary>
    Public Function ExCommandMysql(ByVal Command As String) As DataSet
        CodeErr = False
        Dim DS As New DataSet
        DS.Tables.Add("TB1")
        Try
            ' The adapter and command builder live in module fields so a later da_MYSQL.Update can
            ' write changes back. Each call replaces them, so only the adapter of the most recent
            ' command is available. The command builder can generate update commands only for a
            ' single-table SELECT that returns a primary key.
            da_MYSQL = New MySqlDataAdapter(Command, conn_MYSQL)
            cb_MYSQL = New MySqlCommandBuilder(da_MYSQL)
            ' The placeholder has to go before Fill. Otherwise the adapter's table, named "Table",
            ' would sit after the empty TB1 and Tables(0) would be the placeholder. Result sets
            ' come back as "Table", "Table1" and so on, one per set. A statement that returns no
            ' result set, such as an UPDATE, leaves the DataSet with no tables at all.
            DS.Tables.Clear()
            da_MYSQL.Fill(DS)
            DataError = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            DataError = ex.Message
            ' The failure shape is fixed at exactly one empty table named TB1, so callers that
            ' read Tables(0) do not fail on the index.
            DS.Tables.Clear()
            DS.Tables.Add("TB1")
            Return DS
        End Try
        ExCommandMysql = DS
    End Function


    ''' <summary>
    ''' Runs a command through ExCommandMysql and, when it failed with the connection closed, lets
    ''' the user reconnect and retry. Query errors never escape as exceptions. On failure the caller
    ''' gets a DataSet holding one empty table named TB1.
    ''' </summary>
    Public Function connectMy(ByVal command As String) As DataSet
        Dim DS As New DataSet
        DS.Tables.Add("TB1")
        DS = ExCommandMysql(command)
        ' The command is logged once, after the first attempt and whatever its outcome; retries
        ' are not logged again.
        LOG(command, False)
        ' The loop retries only failures seen with the connection closed. It ends when a run
        ' succeeds, the user cancels, SHOW_CONNECT_SQL is off, CloseProgram is set, or the failure
        ' comes on an open connection. There is no cap on attempts; each Retry click runs the
        ' command again.
        While MSSQL.DataError <> ""
            If CloseProgram = True Then Return DS

            ' A closed connection is the only case that leads to the reconnect dialog and retry
            ' prompt. An error on an open connection returns at once with CodeErr set and no
            ' prompt. conn_MYSQL must already be assigned by connectmysql before the first call,
            ' because its State is read here.
            If conn_MYSQL.State = ConnectionState.Closed Then
                If SHOW_CONNECT_SQL = True Then
                    ' Timer1 is switched off while the modal dialog is open because a Windows
                    ' Forms timer keeps ticking during ShowDialog. Its Tick handler would
                    ' otherwise still fire while the user is in the dialog.
                    frmMain1.Timer1.Enabled = False
                    connect_mssql.ShowDialog()
                    frmMain1.Timer1.Enabled = True
                End If
            Else
                ' CodeErr separates a failed statement from a lost connection, and ExCommandMysql
                ' resets it to False at the start of every run. Clearing DataError makes the loop
                ' condition false so the empty TB1 table goes back to the caller.
                CodeErr = True
                DS.Tables.Clear()
                DS.Tables.Add("TB1")
                DataError = ""
                Return DS
            End If

            ' Checked again after the dialog so that a CloseProgram set while it was open ends the
            ' loop before the retry prompt.
            If CloseProgram = True Then Return DS
            ' With SHOW_CONNECT_SQL off there is neither dialog nor prompt, so a closed connection
            ' yields one empty TB1 table on the first failure.
            If SHOW_CONNECT_SQL = True Then
                ' The prompt appears after the reconnect dialog whether or not the dialog
                ' reconnected. On every failed attempt the user first sees ExCommandMysql's own
                ' error box, then this one.
                If MessageBox.Show("Error On Connect Sql :" & DataError & System.Environment.NewLine & System.Environment.NewLine & "Connect to Sql Error." & System.Environment.NewLine & "Do you want to try again?", "Connect Sql :", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Retry Then
                    ' IS_ERROR is set on every pass that found the connection closed, including a
                    ' pass whose retry then succeeds. So it records that a connection failure
                    ' happened, not that the final result failed.
                    IS_ERROR = True
                    ' A successful retry sets DataError to "" and the loop ends with the real
                    ' result.
                    DS = ExCommandMysql(command)
                Else
                    ' Cancel returns an empty TB1 table, and clearing DataError is what stops the
                    ' loop.
                    IS_ERROR = True
                    DS.Tables.Clear()
                    DS.Tables.Add("TB1")
                    DataError = ""
                End If
            Else
                IS_ERROR = True
                DS.Tables.Clear()
                DS.Tables.Add("TB1")
                DataError = ""
            End If
        End While
        connectMy = DS

    End Function


End Module
