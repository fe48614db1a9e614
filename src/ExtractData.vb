' Looks up pressure coefficients and related factors in a Jet database whose file name is
' MainDataVariables.Code plus ".mdb", with one public function per table. Every function follows
' the same path: it opens its own OleDb connection, builds a SELECT from its arguments and from
' shared settings in MainDataVariables, reads every matching row, closes the connection and
' returns plain values or arrays. Most tables hold two rows per key, told apart by a "Cases"
' column. A row whose Cases is 1 fills the first row of the result, and any other Cases value
' fills the second. When several rows map to the same slot, the last one read wins. Slots with no
' matching row keep their default of 0, or Nothing for strings.
Imports System.Data.OleDb
Public Module ExtractData

    ''' <summary>
    ''' Returns a 2 by 5 array whose first row holds the Cases = 1 values of columns "-1" to "-5"
    ''' and whose second row holds the other case's values.
    ''' </summary>
    Public Function ExtractMWFRSRoofPressureArray(height As Single, RoofAngle As Single, Velocity As Single) As Single(,)
        ' Angles at or below 9.46 are queried as 9.46, so for example RoofAngle 5 with height 30
        ' produces "WHERE Height = 30 AND Slope = 9.46".
        If RoofAngle <= 9.46 Then
            RoofAngle = 9.46
        End If

        Dim Cases As Integer
        Dim A1 As Single
        Dim A2 As Single
        Dim B1 As Single
        Dim B2 As Single
        Dim C1 As Single
        Dim C2 As Single
        Dim D1 As Single
        Dim D2 As Single
        Dim E1 As Single
        Dim E2 As Single
        ' Column names combine the velocity with a zone suffix, so Velocity 110 reads columns
        ' "110-1" through "110-5"; a velocity without such columns makes the reader indexer throw.
        Dim CaseZone1AreaSelect As String = Velocity & "-1"
        Dim CaseZone2AreaSelect As String = Velocity & "-2"
        Dim CaseZone3AreaSelect As String = Velocity & "-3"
        Dim CaseZone4AreaSelect As String = Velocity & "-4"
        Dim CaseZone5AreaSelect As String = Velocity & "-5"

        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        ' Height and slope are inserted as text, so the table must hold exactly these values; a
        ' value not listed returns no rows and the result stays all zeros.
        sql = "SELECT * FROM MWFRS_RoofPressure_Exp_C WHERE Height = " & height & " AND Slope = " & RoofAngle
        cmd = New OleDbCommand(sql, cn)
        rs = cmd.ExecuteReader

        While rs.Read
            ' Val yields 0 for a non-numeric cell, which sends that row to the second case.
            Cases = Val(rs("Cases").ToString)
            If Cases = 1 Then
                A1 = DataChecker.NAtoNulNum(rs(CaseZone1AreaSelect).ToString)
                B1 = DataChecker.NAtoNulNum(rs(CaseZone2AreaSelect).ToString)
                C1 = DataChecker.NAtoNulNum(rs(CaseZone3AreaSelect).ToString)
                D1 = DataChecker.NAtoNulNum(rs(CaseZone4AreaSelect).ToString)
                E1 = DataChecker.NAtoNulNum(rs(CaseZone5AreaSelect).ToString)
            Else
                A2 = DataChecker.NAtoNulNum(rs(CaseZone1AreaSelect).ToString)
                B2 = DataChecker.NAtoNulNum(rs(CaseZone2AreaSelect).ToString)
                C2 = DataChecker.NAtoNulNum(rs(CaseZone3AreaSelect).ToString)
                D2 = DataChecker.NAtoNulNum(rs(CaseZone4AreaSelect).ToString)
                E2 = DataChecker.NAtoNulNum(rs(CaseZone5AreaSelect).ToString)
            End If
        End While
        cn.Close()
        ' The array is indexed as (case, zone), with case 0 meaning Cases = 1.
        Return {{A1, B1, C1, D1, E1}, {A2, B2, C2, D2, E2}}

    End Function

    ''' <summary>
    ''' Returns a 2 by 3 array, one row per case, holding the "-half", "-1" and "-2" columns for the
    ''' given velocity.
    ''' </summary>
    Public Function ExtractMWFRSWallPressureArray(height As Single, Velocity As Single) As Single(,)
        Dim Cases As Integer
        Dim A1 As Single
        Dim A2 As Single
        Dim B1 As Single
        Dim B2 As Single
        Dim C1 As Single
        Dim C2 As Single
        ' For example, Velocity 110 reads "110-half", "110-1" and "110-2".
        Dim CaseHalfAreaSelect As String = Velocity & "-half"
        Dim CaseOneAreaSelect As String = Velocity & "-1"
        Dim CaseTwoAreaSelect As String = Velocity & "-2"
        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        ' Unlike the roof query, the table name ends with MainDataVariables.ExpCat, so each
        ' exposure setting reads its own table.
        sql = "SELECT * FROM MWFRS_WallPressure_Exp_" & MainDataVariables.ExpCat & " WHERE Height = " & height
        cmd = New OleDbCommand(sql, cn)
        rs = cmd.ExecuteReader

        While rs.Read
            Cases = Val(rs("Cases").ToString)
            If Cases = 1 Then
                ' Cells here go through Val instead of DataChecker.NAtoNulNum, so a text cell
                ' reads as whatever leading number it has, or 0.
                A1 = Val(rs(CaseHalfAreaSelect).ToString)
                B1 = Val(rs(CaseOneAreaSelect).ToString)
                C1 = Val(rs(CaseTwoAreaSelect).ToString)
            Else
                A2 = Val(rs(CaseHalfAreaSelect).ToString)
                B2 = Val(rs(CaseOneAreaSelect).ToString)
                C2 = Val(rs(CaseTwoAreaSelect).ToString)
            End If
        End While
        cn.Close()
        Return {{A1, B1, C1}, {A2, B2, C2}}
    End Function


    ''' <summary>
    ''' Returns Object holding a 2 by 5 Single array; callers get the pairing below, not the column
    ''' order.
    ''' </summary>
    Public Function ExtractCCPressureArray(Height As Single, Velocity As Single)
        Dim Cases As Integer
        Dim E1 As Single
        Dim E2 As Single
        Dim F1 As Single
        Dim F2 As Single
        Dim G1 As Single
        Dim G2 As Single
        Dim G3part1 As Single
        Dim G3part2 As Single
        Dim H1 As Single
        Dim H2 As Single
        Dim CaseZone1AreaSelect As String = Velocity & "-1"
        Dim CaseZone2AreaSelect As String = Velocity & "-2"
        Dim CaseZone3AreaSelect As String = Velocity & "-3"
        Dim CaseZone4AreaSelect As String = Velocity & "-4"
        Dim CaseZone5AreaSelect As String = Velocity & "-5"
        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        ' Height is concatenated into the SQL while RoofType is bound to the "?" placeholder;
        ' OleDb binds placeholders by position, so the parameter name is not significant.
        sql = "SELECT * FROM CC_Both_Pressure_ExpC WHERE Height = " & Height & " AND RoofType = ?"
        cmd = New OleDbCommand(sql, cn)
        ' A Nothing RFType is passed as an empty string rather than as a null parameter.
        cmd.Parameters.AddWithValue("@RoofType", If(MainDataVariables.RFType, ""))
        rs = cmd.ExecuteReader

        While rs.Read
            Cases = Val(rs("Cases").ToString)
            ' Columns "-1" to "-5" mean different zones per case: Cases = 1 gives G1, G2, G3part1,
            ' H1, H2 and the other case gives E1, E2, F1, F2, G3part2.
            If Cases = 1 Then
                G1 = DataChecker.NAtoNulNum(rs(CaseZone1AreaSelect).ToString)
                G2 = DataChecker.NAtoNulNum(rs(CaseZone2AreaSelect).ToString)
                G3part1 = DataChecker.NAtoNulNum(rs(CaseZone3AreaSelect).ToString)
                H1 = DataChecker.NAtoNulNum(rs(CaseZone4AreaSelect).ToString)
                H2 = DataChecker.NAtoNulNum(rs(CaseZone5AreaSelect).ToString)
            Else
                E1 = DataChecker.NAtoNulNum(rs(CaseZone1AreaSelect).ToString)
                E2 = DataChecker.NAtoNulNum(rs(CaseZone2AreaSelect).ToString)
                F1 = DataChecker.NAtoNulNum(rs(CaseZone3AreaSelect).ToString)
                F2 = DataChecker.NAtoNulNum(rs(CaseZone4AreaSelect).ToString)
                G3part2 = DataChecker.NAtoNulNum(rs(CaseZone5AreaSelect).ToString)
            End If
        End While
        cn.Close()
        ' Both parts of G3 end up in the last column of their rows, so a caller combining them
        ' reads (0,2) and (1,4).
        Return {{G1, G2, G3part1, H1, H2}, {E1, E2, F1, F2, G3part2}}
    End Function

    ''' <summary>
    ''' Returns {k1, row, mu} as an Object holding a Single array, taken from the Kzt row for the
    ''' current hill shape.
    ''' </summary>
    Public Function ExtractKztVariables()
        Dim k1 As Single
        Dim mu As Single
        Dim row As Single
        ' The K1 column depends on exposure and the mu column on direction, so both settings must
        ' match existing column names or the read throws.
        Dim K1ExpText As String = "K1" & MainDataVariables.ExpCat
        Dim MuCase As String = "mu" & MainDataVariables.KztDirection
        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        'Now get the K1, row and mu values
        sql = "SELECT * FROM Kzt WHERE HillShape = ?"
        ' Only the hill shape filters the rows; if several match, the values from the last one are
        ' returned.
        cmd = New OleDbCommand(sql, cn)
        cmd.Parameters.AddWithValue("@HillShape", If(MainDataVariables.KztShape, ""))
        rs = cmd.ExecuteReader
        While rs.Read
            k1 = Val(rs(K1ExpText).ToString)
            row = Val(rs("row").ToString)
            mu = Val(rs(MuCase).ToString)
        End While
        cn.Close()
        ' With no matching row, all three values come back as 0.
        Return {k1, row, mu}
    End Function


    ''' <summary>
    ''' Returns the factor from column "Exp" plus ExpCat for the given height, as an Object holding
    ''' a Single; 0 if the height is not in the table.
    ''' </summary>
    Public Function ExtractExposureAdjustmentFactor(height As Single)
        Dim EAF As Single
        Dim caseEAF As String = "Exp" & MainDataVariables.ExpCat
        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        ' The height must equal a stored Height exactly; the table is not interpolated here.
        sql = "SELECT * FROM EAF WHERE Height =" & height
        cmd = New OleDbCommand(sql, cn)
        rs = cmd.ExecuteReader
        While rs.Read
            EAF = Val(rs(caseEAF).ToString)
        End While
        ' The result is assigned to the function name before the connection is closed, so it is
        ' returned once the function ends.
        ExtractExposureAdjustmentFactor = EAF
        cn.Close()
    End Function

    ''' <summary>
    ''' Returns a 2 by 5 String array of the cells in columns "1" to "5" for the current roof type,
    ''' one row per case.
    ''' </summary>
    Public Function ExtractEWARFLetterArray()
        Dim Cases As Integer
        Dim A1 As String
        Dim A2 As String
        Dim B1 As String
        Dim B2 As String
        Dim C1 As String
        Dim C2 As String
        Dim D1 As String
        Dim D2 As String
        Dim E1 As String
        Dim E2 As String
        ' These column names are fixed and, unlike the other lookups, do not depend on velocity.
        Dim CaseCenterAreaSelect As String = "1"
        Dim CaseEndZoneAreaSelect As String = "2"
        Dim CaseEndCornerAreaSelect As String = "3"
        Dim CaseBackCornerAreaSelect As String = "4"
        Dim CaseBackZoneAreaSelect As String = "5"

        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        sql = "SELECT * FROM EWARF WHERE Rt = ?"
        cmd = New OleDbCommand(sql, cn)
        ' Nothing is replaced by an empty string so the parameter always has a value.
        cmd.Parameters.AddWithValue("@Rt", If(MainDataVariables.RFType, ""))
        rs = cmd.ExecuteReader

        While rs.Read
            Cases = Val(rs("Cases").ToString)
            If Cases = 1 Then
                ' Values are kept as text without numeric conversion; a slot with no matching row
                ' stays Nothing.
                A1 = rs(CaseCenterAreaSelect).ToString
                B1 = rs(CaseEndZoneAreaSelect).ToString
                C1 = rs(CaseEndCornerAreaSelect).ToString
                D1 = rs(CaseBackCornerAreaSelect).ToString
                E1 = rs(CaseBackZoneAreaSelect).ToString
            Else
                A2 = rs(CaseCenterAreaSelect).ToString
                B2 = rs(CaseEndZoneAreaSelect).ToString
                C2 = rs(CaseEndCornerAreaSelect).ToString
                D2 = rs(CaseBackCornerAreaSelect).ToString
                E2 = rs(CaseBackZoneAreaSelect).ToString
            End If
        End While
        cn.Close()
        Return {{A1, B1, C1, D1, E1}, {A2, B2, C2, D2, E2}}
    End Function

    ''' <summary>
    ''' Works like ExtractExposureAdjustmentFactor but reads the Lambda table, returning the "Exp"
    ''' plus ExpCat column for the given height, or 0 if no row matches.
    ''' </summary>
    Public Function ExtractLambda(height As Single)
        Dim Lambda As Single
        Dim caseLambda As String = "Exp" & MainDataVariables.ExpCat
        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        sql = "SELECT * FROM Lambda WHERE Height =" & height
        cmd = New OleDbCommand(sql, cn)
        rs = cmd.ExecuteReader
        While rs.Read
            Lambda = Val(rs(caseLambda).ToString)
        End While
        ExtractLambda = Lambda
        cn.Close()
    End Function


    ''' <summary>
    ''' Same lookup and layout as ExtractCCPressureArray, reading the CC_Part4 table instead.
    ''' </summary>
    Public Function ExtractCCPart4Array(Height As Single, Velocity As Single)
        Dim Cases As Integer
        Dim E1 As Single
        Dim E2 As Single
        Dim F1 As Single
        Dim F2 As Single
        Dim G1 As Single
        Dim G2 As Single
        Dim G3part1 As Single
        Dim G3part2 As Single
        Dim H1 As Single
        Dim H2 As Single
        Dim CaseZone1AreaSelect As String = Velocity & "-1"
        Dim CaseZone2AreaSelect As String = Velocity & "-2"
        Dim CaseZone3AreaSelect As String = Velocity & "-3"
        Dim CaseZone4AreaSelect As String = Velocity & "-4"
        Dim CaseZone5AreaSelect As String = Velocity & "-5"

        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        ' Height is concatenated into the SQL and RoofType is bound positionally to "?".
        sql = "SELECT * FROM CC_Part4 WHERE Height = " & Height & " AND RoofType = ?"
        cmd = New OleDbCommand(sql, cn)
        cmd.Parameters.AddWithValue("@RoofType", If(MainDataVariables.RFType, ""))
        rs = cmd.ExecuteReader

        While rs.Read
            Cases = Val(rs("Cases").ToString)
            If Cases = 1 Then
                G1 = DataChecker.NAtoNulNum(rs(CaseZone1AreaSelect).ToString)
                G2 = DataChecker.NAtoNulNum(rs(CaseZone2AreaSelect).ToString)
                G3part1 = DataChecker.NAtoNulNum(rs(CaseZone3AreaSelect).ToString)
                H1 = DataChecker.NAtoNulNum(rs(CaseZone4AreaSelect).ToString)
                H2 = DataChecker.NAtoNulNum(rs(CaseZone5AreaSelect).ToString)
            Else
                E1 = DataChecker.NAtoNulNum(rs(CaseZone1AreaSelect).ToString)
                E2 = DataChecker.NAtoNulNum(rs(CaseZone2AreaSelect).ToString)
                F1 = DataChecker.NAtoNulNum(rs(CaseZone3AreaSelect).ToString)
                F2 = DataChecker.NAtoNulNum(rs(CaseZone4AreaSelect).ToString)
                G3part2 = DataChecker.NAtoNulNum(rs(CaseZone5AreaSelect).ToString)
            End If
        End While
        cn.Close()
        'Note these pressures are negative
        Return {{G1, G2, G3part1, H1, H2}, {E1, E2, F1, F2, G3part2}}
    End Function


    ''' <summary>
    ''' Returns a 2 by N array whose columns follow the order of
    ''' MainDataVariables.CCPart2RoofZoneAreas, with a row for each case.
    ''' </summary>
    Public Function ExtractCCPart2Array(RoofAngle As Single, Velocity As Single, WA As Single)
        Dim Cases As Integer
        Dim Zone As String
        Dim WindArea As Integer
        ' Sized from the zone list when called, so changing that list changes the result width;
        ' zones with no row stay 0.
        Dim cP2(1, MainDataVariables.CCPart2RoofZoneAreas.Length - 1) As Single

        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        ' The velocity column is read as Velocity.ToString, so Velocity 110 reads column "110".
        sql = "SELECT * FROM CC_Part2 WHERE RoofType = ? AND Slope = " & RoofAngle & " AND WindArea = " & WA
        cmd = New OleDbCommand(sql, cn)
        cmd.Parameters.AddWithValue("@RoofType", If(MainDataVariables.RFType, ""))
        rs = cmd.ExecuteReader

        While rs.Read
            Zone = rs("Zone")
            Cases = Val(rs("Cases").ToString)
            ' WindArea is held as an Integer, so the comparison below matches only when WA is a
            ' whole number equal to the stored value.
            WindArea = rs("WindArea")
            ' Each row's Zone is matched against every entry in the list; zones not listed are
            ' skipped, and a zone listed twice fills both columns.
            For i As Integer = 0 To MainDataVariables.CCPart2RoofZoneAreas.Length - 1
                If Zone = MainDataVariables.CCPart2RoofZoneAreas(i) Then
                    If Cases = 1 Then
                        ' This check repeats the SQL filter on WindArea before storing into the
                        ' case 0 row.
                        If WindArea = WA Then cP2(0, i) = DataChecker.NAtoNulNum(rs(Velocity.ToString).ToString)
                    Else
                        If WindArea = WA Then cP2(1, i) = DataChecker.NAtoNulNum(rs(Velocity.ToString).ToString)
                    End If
                End If
            Next
        End While
        cn.Close()
        Return cP2
    End Function
    ''' <summary>
    ''' Same procedure as ExtractCCPart2Array, but it reads the rows whose RoofType is the literal
    ''' 'Walls' and lays out columns by MainDataVariables.CCPart2WallZoneAreas.
    ''' </summary>
    Public Function ExtractCCPart2WallsArray(RoofAngle As Single, Velocity As Single, WA As Single)
        Dim Cases As Integer
        Dim Zone As String
        Dim WindArea As Integer
        Dim cP2(1, MainDataVariables.CCPart2WallZoneAreas.Length - 1) As Single

        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As OleDbDataReader
        Dim sql As String
        Dim Provider As String = "PROVIDER = Microsoft.Jet.OLEDB.4.0; "
        Dim DbName As String = "Data Source = " & MainDataVariables.Code & ".mdb;"
        Dim Pwd As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        cn.ConnectionString = Provider & DbName & Pwd
        cn.Open()
        ' RoofAngle still filters on Slope here, so the wall rows must be stored under the same
        ' slope values as the roof rows.
        sql = "SELECT * FROM CC_Part2 WHERE RoofType = 'Walls' AND Slope = " & RoofAngle & " AND WindArea = " & WA
        cmd = New OleDbCommand(sql, cn)
        rs = cmd.ExecuteReader

        While rs.Read
            Zone = rs("Zone")
            Cases = Val(rs("Cases").ToString)
            WindArea = rs("WindArea")
            ' Column order follows the wall zone list, and each row goes to index 0 for Cases = 1,
            ' otherwise to index 1.
            For i As Integer = 0 To MainDataVariables.CCPart2WallZoneAreas.Length - 1
                If Zone = MainDataVariables.CCPart2WallZoneAreas(i) Then
                    If Cases = 1 Then
                        If WindArea = WA Then cP2(0, i) = DataChecker.NAtoNulNum(rs(Velocity.ToString).ToString)
                    Else
                        If WindArea = WA Then cP2(1, i) = DataChecker.NAtoNulNum(rs(Velocity.ToString).ToString)
                    End If
                End If
            Next
        End While
        cn.Close()
        Return cP2
    End Function

End Module
