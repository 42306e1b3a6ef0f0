' Builds MySQL expressions that encrypt or decrypt values inside SQL, transforms values in the
' application through clsCryption, and wraps ODBC and MySQL connections for running statements and
' reading schema. Each helper picks its branch from Setup flags read at call time: OcsEnabledFlag,
' dbType or OCSdbType, and dbEncrypt. Under dbEncrypt "H" the SQL decrypt helpers return the bare
' field, so reading such a column needs DecryptSql followed by decryptValue on the fetched text.
' My_SELECT is the shared query path for TableStringSeek and FieldExist, and every runner may
' switch the connection's current database, a change that stays after the call returns.
Imports cspClickCryptCSharp
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc

Module modCommon
    ''' <summary>
    ''' Shared by the SQL expressions and the clsCryption calls, so data written under one key value
    ''' cannot be read back after it changes.
    ''' </summary>
    Public Const clickencKey As String = "ENCRYPTION_KEY_PLACEHOLDER"

    Public Function EncryptSql(ByVal Value As String) As String
        Dim rtnStr As String = "" '리턴 데이터
        ' Appending "" turns Nothing into an empty string before escaping; e.g. O'Neil becomes
        ' O\'Neil, so it fits inside the quotes added below.
        Dim literalValue As String = MySqlHelper.EscapeString(Value & "")
        ' With the flag off the value is only quoted, e.g. "'O\'Neil'". With it on and a dbType
        ' other than "4" or "3", the result is "".
        If Setup.OcsEnabledFlag = "1" Then
            If Trim(Setup.dbType) = "4" Then
                rtnStr = "HEX(AES_ENCRYPT('" & literalValue & "', '" & clickencKey & "'))"
            ElseIf Trim(Setup.dbType) = "3" Then
                ' Under dbType "3", a dbEncrypt other than "Y" or "H" returns "". The comparison
                ' is trimmed but case-sensitive, unlike encryptValue.
                If Trim(Setup.dbEncrypt) = "Y" Then
                    rtnStr = "ENCODE('" & literalValue & "', '" & clickencKey & "')"
                ElseIf Trim(Setup.dbEncrypt) = "H" Then
                    ' The value is encrypted in the application first and then escaped and quoted
                    ' as a plain literal, matching DecryptSql returning the bare field under "H".
                    rtnStr = "'" & MySqlHelper.EscapeString(EncryptValueFromHIRA(Value) & "") & "'"
                End If
            End If
        Else
            rtnStr = "'" & literalValue & "'"
        End If
        Return rtnStr

    End Function

    Private Function EncryptValueFromHIRA(Value As String) As String
        Dim cls = New clsCryption()
        Dim rtnStr As String = ""
        rtnStr = cls.encryptFromHiraEncryption(clickencKey, Value, "c:\lpins")
        Return rtnStr
    End Function
    ''' <summary>
    ''' encType is ignored. Only dbEncrypt "H", in any letter case, changes the value, and every
    ''' other setting returns it unchanged.
    ''' </summary>
    Public Function encryptValue(ByVal Value As String, Optional ByVal encType As String = "") As String
        Select Case UCase(Setup.dbEncrypt)
            Case "H" '건강보험암호화..
                Return EncryptValueFromHIRA(Value)
        End Select
        Return Value
    End Function

    Public Function OCSencryptValue(ByVal Value As String, Optional ByVal encType As String = "") As String
        Select Case UCase(Setup.dbEncrypt)
            Case "H" '건강보험암호화..
                Return EncryptValueFromHIRA(Value)
            Case Else
        End Select
        Return Value
    End Function

    ''' <summary>
    ''' Mirror of encryptValue, used on values read through DecryptSql or OCSDecryptSql under "H",
    ''' where SQL leaves them encrypted.
    ''' </summary>
    Public Function decryptValue(ByVal Value As String, Optional ByVal encType As String = "") As String
        Select Case UCase(Setup.dbEncrypt)
            Case "H" '건강보험암호화..
                Return DecryptValueFromHIRA(Value)
        End Select
        Return Value
    End Function


    Public Function OCSdecryptValue(ByVal Value As String, Optional ByVal encType As String = "") As String
        Select Case UCase(Setup.dbEncrypt)
            Case "H" '건강보험암호화..
                Return DecryptValueFromHIRA(Value)
            Case Else

        End Select
        Return Value
    End Function
    Public Function DecryptValueFromHIRA(Value As String) As String
        Dim cls = New clsCryption()
        Dim rtnStr As String = ""
        rtnStr = cls.decryptFromHiraEncryption(clickencKey, Value, "c:\lpins")
        Return rtnStr
    End Function
    ''' <summary>
    ''' Unlike DecryptSql, this checks OCSdbType, and type "4" decrypts in SQL only when dbEncrypt
    ''' is "Y". Any other combination yields "".
    ''' </summary>
    Public Function OCSDecryptSql(ByVal FieldName As String, Optional ByVal AliasName As String = "") As String
        Dim rtnStr As String = "" '리턴 데이터
        If Trim(Setup.OCSdbType) = "4" Then
            If Trim(Setup.dbEncrypt) = "Y" Then
                rtnStr = "CAST(AES_DECRYPT(UNHEX(" & FieldName & "), '" & clickencKey & "') as CHAR) "
            ElseIf Trim(Setup.dbEncrypt) = "H" Then
                rtnStr = FieldName
            End If
        ElseIf Trim(Setup.OCSdbType) = "3" Then
            If Trim(Setup.dbEncrypt) = "Y" Then
                rtnStr = "DECODE(" & FieldName & ", '" & clickencKey & "') "
            ElseIf Trim(Setup.dbEncrypt) = "H" Then
                rtnStr = FieldName
            End If
        End If
        ' The alias is added even when no expression was chosen, so ("f", "nm") with no matching
        ' setting gives " AS nm ".
        If Trim(AliasName) <> "" Then
            rtnStr = rtnStr & " AS " & AliasName & " "
        End If
        Return rtnStr
    End Function

    ''' <summary>
    ''' Type "4" always uses AES_DECRYPT whatever dbEncrypt says. For example, type "3" with "Y" and
    ''' alias nm gives "DECODE(f, 'key')  AS nm ".
    ''' </summary>
    Public Function DecryptSql(ByVal FieldName As String, Optional ByVal AliasName As String = "") As String
        Dim rtnStr As String = "" '리턴 데이터
        If Trim(Setup.dbType) = "4" Then
            rtnStr = "CAST(AES_DECRYPT(UNHEX(" & FieldName & "), '" & clickencKey & "') as CHAR)"
        ElseIf Trim(Setup.dbType) = "3" Then
            If Trim(Setup.dbEncrypt) = "Y" Then
                rtnStr = "DECODE(" & FieldName & ", '" & clickencKey & "') "
            ElseIf Trim(Setup.dbEncrypt) = "H" Then
                rtnStr = FieldName
            End If
        End If
        If Trim(AliasName) <> "" Then
            rtnStr = rtnStr & " AS " & AliasName & " "
        End If
        Return rtnStr
    End Function

    ''' <summary>
    ''' Returns the table's columns as a comma list for building SELECT or INSERT column lists, or
    ''' "" when SHOW FIELDS returns no rows.
    ''' </summary>
    Public Function TableStringSeek(ByVal tCon As MySqlConnection, ByVal dbName As String, ByVal tblName As String) As String
        Dim table_Cols As String = ""
        Dim table_Name As String = dbName & "." & tblName
        Dim sQuery As String = " SHOW FIELDS FROM " & table_Name & " "
        Dim fieldName As String
        Dim dt As DataTable = My_SELECT(tCon, sQuery, dbName)
        If dt.Rows.Count = 0 Then
            Return ""
        End If
        For Each dr As DataRow In dt.Rows
            fieldName = Trim(dr.Item("Field") & "") '필드명
            If Trim(table_Cols) = "" Then
                table_Cols = fieldName + ", "
            Else
                table_Cols = table_Cols + fieldName + ", "
            End If
        Next
        ' Drops the trailing ", ": for fields id and name the text is "id, name, ", the last comma
        ' is at 9, and Mid keeps 8 characters, giving "id, name".
        Return Mid(table_Cols, 1, InStrRev(table_Cols, ",") - 1)
    End Function
#Region "DATABASE SELECT, INSERT"

    ''' <summary>
    ''' ODBC있는 Database SELECT 를 한다 : 화면에서 SELECT 문만 넘겨줌 DB_NM: Database이름
    ''' </summary>
    Public Function DB_SELECT(ByVal Con As OdbcConnection, ByVal sQuery As String, ByVal DBNm As String) As OdbcDataReader
        ' USE runs as a separate statement before the query, so the database stays selected on the
        ' connection after this returns.
        Dim useQuery As String = "USE " & DBNm
        Dim SelQuery As String = LTrim(sQuery)
        Dim cmd As New OdbcCommand
        Dim dr As OdbcDataReader = Nothing
        cmd.Connection = Con
        cmd.CommandText = useQuery
        cmd.ExecuteNonQuery()
        cmd.CommandText = SelQuery
        ' The reader is returned still open and the caller must close it. The connection cannot
        ' run another command while the reader is open.
        dr = cmd.ExecuteReader()
        cmd = Nothing
        Return dr
    End Function

    ''' <summary>
    ''' ODBC DB 에자료를 INSERT UPDATE 한다 : 화면에서 INSET INTO, UPDATE 문만 넘겨줌
    ''' </summary>
    Public Sub DB_EXCUTE(ByVal Con As OdbcConnection, ByVal sQuery As String, ByVal DBNm As String)
        ' Same two-step pattern as DB_SELECT: USE, then the caller's statement, so the database
        ' switch outlives the call.
        Dim cmd As New OdbcCommand
        Dim sUseQuery As String = "USE " & DBNm
        cmd.Connection = Con
        cmd.CommandText = sUseQuery
        cmd.ExecuteNonQuery()
        cmd.CommandText = sQuery
        cmd.ExecuteNonQuery()
        cmd = Nothing
    End Sub

    ''' <summary>
    ''' Mysql 데이터 INSERT UPDATE DELETE 실행
    ''' </summary>
    Public Sub My_EXECUTE(ByVal tCon As MySqlConnection, ByVal SQuery As String, Optional ByVal DBNm As String = "")
        Dim cmd As New MySqlCommand
        cmd.Connection = tCon
        ' The database is switched only when a name is given and the names differ, ignoring case.
        If DBNm <> "" AndAlso UCase(tCon.Database) <> UCase(DBNm) Then
            tCon.ChangeDatabase(DBNm)
        End If
        cmd.CommandText = SQuery
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' MYSQL SELECT 및 DATATABLE리턴
    ''' </summary>
    Public Function My_SELECT(ByVal tCon As MySqlConnection, ByVal SQuery As String, Optional ByVal DBNm As String = "") As DataTable
        ' The string overload wraps the text in a command, so both overloads share the 300-second
        ' timeout and the database switch below.
        Return My_SELECT(tCon, New MySqlCommand(SQuery), DBNm)
    End Function

    ''' <summary>My_SELECT for a command that carries its own parameters.</summary>
    Public Function My_SELECT(ByVal tCon As MySqlConnection, ByVal cmd As MySqlCommand, ByVal DBNm As String) As DataTable
        Dim adp As New MySqlDataAdapter
        cmd.CommandTimeout = 300
        Dim dt As New DataTable
        cmd.Connection = tCon
        If DBNm <> "" AndAlso UCase(tCon.Database) <> UCase(DBNm) Then
            tCon.ChangeDatabase(DBNm)
        End If
        adp.SelectCommand = cmd
        adp.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Datatable 변환후 사용
    ''' </summary>
    ''' <remarks>
    ''' 리턴값 0:테이블없음, 1: 테이블 존재하면서 필드 존재
    ''' 2: 테이블은 존재, 필드는 없음.
    ''' </remarks>
    Public Function FieldExist(ByVal myCon As MySqlConnection, ByVal dbNm As String, ByVal tbName As String, ByVal field As String) As Int16
        Dim safeDbNm As String = MySqlHelper.EscapeString(dbNm & "")
        Dim safeTbName As String = MySqlHelper.EscapeString(tbName & "")
        ' Column rows carry a field name, and index rows carry an empty name with the index name,
        ' so the union is empty only when the table has neither.
        Dim sSql As String = " SELECT * FROM ( "
        sSql += " SELECT COLUMN_NAME 필드명, COLUMN_TYPE 타입, '' AS 인덱스명 "
        sSql += " FROM INFORMATION_SCHEMA.COLUMNS "
        sSql += " WHERE TABLE_SCHEMA = '" & safeDbNm & "' AND TABLE_NAME = '" & safeTbName & "' "
        sSql += " UNION ALL "
        sSql += " SELECT '', '', IFNULL(INDEX_NAME, '') "
        sSql += " FROM INFORMATION_SCHEMA.STATISTICS "
        sSql += " WHERE TABLE_SCHEMA = '" & safeDbNm & "' AND TABLE_NAME = '" & safeTbName & "') SchemaInfo "
        Dim iDt As DataTable = My_SELECT(myCon, sSql, dbNm)
        ' No columns and no indexes means the table is absent.
        If iDt.Rows.Count = 0 Then '테이블은 생성이 아님
            Return 0
        End If

        ' Quotes are doubled for the DataTable filter syntax. DataTable.Select compares
        ' case-insensitively by default, so "Age" matches a column named age.
        Dim idrow() As DataRow = iDt.Select("필드명 = '" & Replace(field & "", "'", "''") & "' ")

        ' For example, a table holding age gives 1 for "age" and 2 for "height". Index rows have
        ' an empty name, so they cannot match a non-empty field.
        Return IIf(idrow.Length = 0, 2, 1)

    End Function
#End Region
End Module
