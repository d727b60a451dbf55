' Keeps an electric network case in a Jet (Access) database file and moves it between that file, a
' typed DataSet, a SistemaElectrico solver object, an Excel sheet and a fixed-width IEEE text
' file. Archivo must be set first, because it points every table adapter at the file. The add,
' delete and reset methods then write straight to the file, while CargarBD copies all tables into
' dsRedElectrica. CargarSistema builds a SistemaElectrico from those rows in per unit and radians,
' and actualizaSistema writes solved values back into the same rows and saves them with update.
Imports SistemasElectricos
Imports System.IO

Public Class RedElectrica

    Private NombreArchivo As String 'Contiene el nombre del archivo donde sera cargado el sistema
    ''' <summary>
    ''' In-memory copy of the case. CargarBD fills it, CargarSistema reads from it, and
    ''' actualizaSistema edits its rows before update writes them back to the file.
    ''' </summary>
    Private dsRedElectrica As New redelectricaDataSet
    ''' <summary>
    ''' There is one adapter for each table. Each one is pointed at NombreArchivo by the Archivo
    ''' setter, so none of them should be used before Archivo has been assigned.
    ''' </summary>
    Private TransformadoresTableAdapter As New redelectricaDataSetTableAdapters.TRANSFORMADORESTableAdapter
    Private CargasTableAdapter As New redelectricaDataSetTableAdapters.CARGASTableAdapter
    Private GeneradoresTableAdapter As New redelectricaDataSetTableAdapters.GENERADORESTableAdapter
    Private LineasTableAdapter As New redelectricaDataSetTableAdapters.LINEASTableAdapter
    Private NudosTableAdapter As New redelectricaDataSetTableAdapters.NUDOSTableAdapter
    Private ShuntsTableAdapter As New redelectricaDataSetTableAdapters.SHUNTSTableAdapter
    Private ParametrosfcTableAdapter As New redelectricaDataSetTableAdapters.PARAMETROSFCTableAdapter
    Private CargascoordenadasTableAdapter As New redelectricaDataSetTableAdapters.CARGASCOORDENADASTableAdapter
    Private GeneradorescoordenadasTableAdapter As New redelectricaDataSetTableAdapters.GENERADORESCOORDENADASTableAdapter
    Private LineascoordenadasTableAdapter As New redelectricaDataSetTableAdapters.LINEASCOORDENADASTableAdapter
    Private NudoscoordenadasTableAdapter As New redelectricaDataSetTableAdapters.NUDOSCOORDENADASTableAdapter
    Private ShuntscoordenadasTableAdapter As New redelectricaDataSetTableAdapters.SHUNTSCOORDENADASTableAdapter
    Private TransformadorescoordenadasTableAdapter As New redelectricaDataSetTableAdapters.TRANSFORMADORESCOORDENADASTableAdapter

    ''' <summary>
    ''' Setting the file name also repoints all thirteen adapters. Every later Fill, Insert, Update
    ''' and borrar call then works on the new file, while dsRedElectrica keeps its old rows until
    ''' CargarBD runs again.
    ''' </summary>
    Public Property Archivo() As String
        Get
            Archivo = NombreArchivo
        End Get
        Set(ByVal value As String)
            ' This assignment has to come before the lines below, because
            ' redElectricaConectionString builds its value from NombreArchivo.
            NombreArchivo = value
            NudosTableAdapter.Connection.ConnectionString = redElectricaConectionString
            GeneradoresTableAdapter.Connection.ConnectionString = redElectricaConectionString
            CargasTableAdapter.Connection.ConnectionString = redElectricaConectionString
            ShuntsTableAdapter.Connection.ConnectionString = redElectricaConectionString
            LineasTableAdapter.Connection.ConnectionString = redElectricaConectionString
            TransformadoresTableAdapter.Connection.ConnectionString = redElectricaConectionString
            NudoscoordenadasTableAdapter.Connection.ConnectionString = redElectricaConectionString
            GeneradorescoordenadasTableAdapter.Connection.ConnectionString = redElectricaConectionString
            CargascoordenadasTableAdapter.Connection.ConnectionString = redElectricaConectionString
            ShuntscoordenadasTableAdapter.Connection.ConnectionString = redElectricaConectionString
            LineascoordenadasTableAdapter.Connection.ConnectionString = redElectricaConectionString
            TransformadorescoordenadasTableAdapter.Connection.ConnectionString = redElectricaConectionString
            ParametrosfcTableAdapter.Connection.ConnectionString = redElectricaConectionString

        End Set
    End Property

    ''' <summary>
    ''' Builds a Jet 4.0 OLE DB connection string from the current file name. It is recomputed on
    ''' each read, so it always follows the latest Archivo.
    ''' </summary>
    Public ReadOnly Property redElectricaConectionString() As String
        Get
            redElectricaConectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & NombreArchivo
        End Get
    End Property

    ''' <summary>
    ''' Loads every table, coordinates and parameters included, from the file into dsRedElectrica.
    ''' CargarSistema depends on this to see rows added through the Insert-based methods, and size
    ''' reads the bus count produced here.
    ''' </summary>
    Public Sub CargarBD()
        NudosTableAdapter.Fill(dsRedElectrica.NUDOS)
        GeneradoresTableAdapter.Fill(dsRedElectrica.GENERADORES)
        CargasTableAdapter.Fill(dsRedElectrica.CARGAS)
        ShuntsTableAdapter.Fill(dsRedElectrica.SHUNTS)
        LineasTableAdapter.Fill(dsRedElectrica.LINEAS)
        TransformadoresTableAdapter.Fill(dsRedElectrica.TRANSFORMADORES)
        NudoscoordenadasTableAdapter.Fill(dsRedElectrica.NUDOSCOORDENADAS)
        GeneradorescoordenadasTableAdapter.Fill(dsRedElectrica.GENERADORESCOORDENADAS)
        CargascoordenadasTableAdapter.Fill(dsRedElectrica.CARGASCOORDENADAS)
        ShuntscoordenadasTableAdapter.Fill(dsRedElectrica.SHUNTSCOORDENADAS)
        LineascoordenadasTableAdapter.Fill(dsRedElectrica.LINEASCOORDENADAS)
        TransformadorescoordenadasTableAdapter.Fill(dsRedElectrica.TRANSFORMADORESCOORDENADAS)
        ParametrosfcTableAdapter.Fill(dsRedElectrica.PARAMETROSFC)
    End Sub

    ''' <summary>
    ''' Pushes changed dsRedElectrica rows back to the file for the element tables and the
    ''' parameters. The coordinate tables are not included here; addCoordenada writes their rows
    ''' directly.
    ''' </summary>
    Public Sub update()
        NudosTableAdapter.Update(dsRedElectrica.NUDOS)
        GeneradoresTableAdapter.Update(dsRedElectrica.GENERADORES)
        CargasTableAdapter.Update(dsRedElectrica.CARGAS)
        ShuntsTableAdapter.Update(dsRedElectrica.SHUNTS)
        LineasTableAdapter.Update(dsRedElectrica.LINEAS)
        TransformadoresTableAdapter.Update(dsRedElectrica.TRANSFORMADORES)
        ParametrosfcTableAdapter.Update(dsRedElectrica.PARAMETROSFC)
    End Sub

    ''' <summary>
    ''' Counts bus rows already in dsRedElectrica, so the result is 0 until CargarBD or
    ''' CargarSistema has run, and it does not include buses inserted after that.
    ''' </summary>
    Public Function size() As Integer
        size = dsRedElectrica.NUDOS.Rows.Count
    End Function

    ''' <summary>
    ''' Saves the solver settings through the parameters adapter's value-based Update overload. The
    ''' Double values are cast to Decimal to match that overload's parameter types.
    ''' </summary>
    Public Sub setParametros(ByVal tolerancia As Double, ByVal maxiteraciones As Integer, _
                             ByVal sbase As Double, ByVal useMatlab As Boolean, ByVal iteraciones As Integer, _
                                ByVal fecha As Date)
        ParametrosfcTableAdapter.Update(CType(tolerancia, Decimal), maxiteraciones, CType(sbase, Decimal), _
                                            useMatlab, iteraciones, fecha)
    End Sub




    ''' <summary>
    ''' Inserts the bus row directly into the file with CONEXION set to True, so the bus appears in
    ''' dsRedElectrica only after the next CargarBD. The NUMERO counter column is filled by the
    ''' database, which later gives the export order.
    ''' </summary>
    Public Sub addNudo(ByVal id As String, ByVal tipo As Integer, ByVal V As Double, _
    ByVal Varg As Double, ByVal Vnominal As Double)

        NudosTableAdapter.Insert(id, tipo, V, Varg, Vnominal, True)


    End Sub

    ''' <summary>
    ''' The arguments are reordered to the table's column order (Pg and Qg come before Vregul and
    ''' Vprog). The row is written with CONEXION True, so CargarSistema will include it.
    ''' </summary>
    Public Function addGenerador(ByVal id As String, ByVal idnudo As String, _
     ByVal Vreg As Boolean, ByVal Vprog As Double, _
    ByVal Pg As Double, ByVal Qg As Double, ByVal Pmax As Double, ByVal Pmin As Double, _
    ByVal Qmax As Double, ByVal Qmin As Double) As Boolean

        GeneradoresTableAdapter.Insert(id, idnudo, Pg, Qg, Vreg, Vprog, Pmax, Pmin, Qmax, Qmin, True)

    End Function

    ''' <summary>
    ''' Writes a connected load row straight to the file, keeping P and Q in the units the caller
    ''' gives.
    ''' </summary>
    Public Function addcarga(ByVal id As String, ByVal idnudo As String, ByVal p As Double, ByVal q As Double) As Boolean
        CargasTableAdapter.Insert(id, idnudo, p, q, True)
    End Function

    ''' <summary>
    ''' The two zeros fill the PS and QS result columns, which actualizaSistema later overwrites for
    ''' connected shunts.
    ''' </summary>
    Public Sub addshunt(ByVal id As String, ByVal idnudo As String, ByVal g As Double, ByVal b As Double)
        ShuntsTableAdapter.Insert(id, idnudo, g, b, 0, 0, True)
    End Sub

    ''' <summary>
    ''' Sn moves to the fourth position to match the column order of TRANSFORMADORES. The four zeros
    ''' start the PNUDO1, PNUDO2, QNUDO1 and QNUDO2 flow columns.
    ''' </summary>
    Public Sub addtrafo(ByVal id As String, ByVal idnudo1 As String, ByVal idnudo2 As String, ByVal r As Double, ByVal x As Double, ByVal t As Double, ByVal tang As Double, _
                        Optional ByVal Sn As Double = 9999)
        TransformadoresTableAdapter.Insert(id, idnudo1, idnudo2, Sn, r, x, t, tang, 0, 0, 0, 0, True)
    End Sub

    ''' <summary>
    ''' Column order is R, X, G, B, then Sn, followed by four zero flow columns and CONEXION True.
    ''' </summary>
    Public Sub addLinea(ByVal id As String, ByVal idnudo1 As String, ByVal idnudo2 As String, ByVal r As Double, ByVal x As Double, ByVal g As Double, ByVal b As Double, _
                        Optional ByVal Sn As Double = 9999)
        LineasTableAdapter.Insert(id, idnudo1, idnudo2, r, x, g, b, Sn, 0, 0, 0, 0, True)
    End Sub

    ''' <summary>
    ''' Sends the point to the coordinate table for the equipment kind in tipo. Lines and
    ''' transformers store no orientation, so that argument is dropped for them. A tipo that matches
    ''' no case writes nothing.
    ''' </summary>
    Public Sub addCoordenada(ByVal id As String, ByVal ptox As Integer, ByVal ptoy As Integer, ByVal tipo As Single, Optional ByVal orientacion As Short = 0)
        Select Case tipo
            Case tipoEquipo.NUDO
                NudoscoordenadasTableAdapter.Insert(id, ptox, ptoy, orientacion)
            Case tipoEquipo.GENERADOR
                GeneradorescoordenadasTableAdapter.Insert(id, ptox, ptoy, orientacion)
            Case tipoEquipo.CARGA
                CargascoordenadasTableAdapter.Insert(id, ptox, ptoy, orientacion)
            Case tipoEquipo.SHUNT
                ShuntscoordenadasTableAdapter.Insert(id, ptox, ptoy, orientacion)
            Case tipoEquipo.LINEA
                LineascoordenadasTableAdapter.Insert(id, ptox, ptoy)
            Case tipoEquipo.TRAFO
                TransformadorescoordenadasTableAdapter.Insert(id, ptox, ptoy)
        End Select
    End Sub

    ''' <summary>
    ''' In files built by CrearArchivo, the ON DELETE CASCADE keys also remove every generator,
    ''' load, shunt, line and transformer attached to this bus, together with the bus's coordinate
    ''' row.
    ''' </summary>
    Public Sub deleteNudo(ByVal id As String)
        NudosTableAdapter.borrar(id)
    End Sub

    ''' <summary>
    ''' The cascade on GENERADORESCOORDENADAS removes the generator's drawing position as well.
    ''' </summary>
    Public Sub deleteGenerador(ByVal id As String)
        GeneradoresTableAdapter.borrar(id)
    End Sub

    Public Sub deleteCarga(ByVal strCarga As String)
        CargasTableAdapter.borrar(strCarga)
    End Sub

    Public Sub deleteShunt(ByVal strShunt As String)
        ShuntsTableAdapter.borrar(strShunt)
    End Sub

    Public Sub deleteLinea(ByVal strLinea As String)
        LineasTableAdapter.borrar(strLinea)
    End Sub

    Public Sub deleteTrafo(ByVal strTrafo As String)
        TransformadoresTableAdapter.borrar(strTrafo)
    End Sub

    ''' <summary>
    ''' First runs one direct SQL statement on its own connection and closes it. Then it calls each
    ''' adapter's reset query, and each adapter opens its own connection.
    ''' </summary>
    Public Sub reset()
        Dim Conexion As New Data.OleDb.OleDbConnection(redElectricaConectionString)
        Dim Cmd As New Data.OleDb.OleDbCommand
        Cmd.Connection = Conexion

        Conexion.Open()

        ' Zeroes Pg only for generators whose bus has TIPONUDO equal to 3. The INNER JOIN skips
        ' generators whose bus row is missing.
        Cmd.CommandText() = "UPDATE NUDOS INNER JOIN GENERADORES ON NUDOS.IDNUDO = " & _
        "GENERADORES.IDNUDO SET GENERADORES.Pg = 0 WHERE (((NUDOS.TIPONUDO)=3))"

        Cmd.ExecuteNonQuery()
        Conexion.Close()
        'Luego simplemente ejecutamos el reset en cada tabla
        NudosTableAdapter.reset()
        GeneradoresTableAdapter.resetPV()
        ShuntsTableAdapter.reset()
        LineasTableAdapter.reset()
        TransformadoresTableAdapter.reset()
    End Sub

    ''' <summary>
    ''' Reloads the file and replaces the caller's variable with a new SistemaElectrico, which is
    ''' why the argument is ByRef. Buses are added whatever their CONEXION value, but generators,
    ''' loads, shunts, lines and transformers are added only when connected. actualizaSistema later
    ''' relies on this same set of ids.
    ''' </summary>
    Public Sub CargarSistema(ByRef miSistema As SistemaElectrico)
        Dim miNudo As redelectricaDataSet.NUDOSRow
        Dim miGenerador As redelectricaDataSet.GENERADORESRow
        Dim miCarga As redelectricaDataSet.CARGASRow
        Dim miShunt As redelectricaDataSet.SHUNTSRow
        Dim miLinea As redelectricaDataSet.LINEASRow
        Dim miTrafo As redelectricaDataSet.TRANSFORMADORESRow
        Dim sbase As Double


        CargarBD()
        ' The system is sized by the number of bus rows, disconnected ones included, because all
        ' of them are added below.
        miSistema = New SistemaElectrico(dsRedElectrica.NUDOS.Rows.Count)
        ' Reads the first parameters row. CrearArchivo inserts exactly one, and an empty table
        ' would raise an error here.
        sbase = dsRedElectrica.PARAMETROSFC(0).SBASE
        With dsRedElectrica.PARAMETROSFC(0)
            miSistema.SetParametros(.SBASE, .MAXITERACIONES, .TOLERANCIA, .USEMATLAB)
        End With

        For Each miNudo In dsRedElectrica.NUDOS.Rows
            With miNudo
                ' The angle is stored in degrees and converted to radians, for example 30 * π /
                ' 180 ≈ 0.5236.
                miSistema.addNudo(.IDNUDO, .TIPONUDO, .TENSIONMODULO, .TENSIONARGUMENTO * Math.PI / 180, .TENSIONNOMINAL)
            End With
        Next

        For Each miGenerador In dsRedElectrica.GENERADORES.Rows
            With miGenerador
                If .CONEXION Then
                    ' In VB, True converts to -1, so -.Vregul is 1 for a regulating unit and 0
                    ' otherwise. Vprog 1.05 becomes 1.05 or 0. Powers are divided by the base, so
                    ' Pg 50 with sbase 100 gives 0.5.
                    miSistema.addGenerador(.IDGENERADOR, .IDNUDO, .Vprog * -.Vregul, .Pg / sbase, .Qg / sbase, .PMAX / sbase, .PMIN / sbase, .QMAX / sbase, .QMIN / sbase)
                End If
            End With
        Next

        For Each miCarga In dsRedElectrica.CARGAS.Rows
            With miCarga
                If .CONEXION Then
                    ' Load powers are also divided by the base into per unit, so 20 with sbase 100
                    ' gives 0.2.
                    miSistema.addCarga(.IDCARGA, .IDNUDO, .PCARGA / sbase, .QCARGA / sbase)
                End If
            End With
        Next

        For Each miShunt In dsRedElectrica.SHUNTS.Rows
            With miShunt
                If .CONEXION Then
                    ' G and B are passed on unchanged; no base conversion is applied to shunts.
                    miSistema.addShunt(.IDSHUNT, .IDNUDO, .G, .B)
                End If
            End With
        Next

        For Each miLinea In dsRedElectrica.LINEAS.Rows
            With miLinea
                If .CONEXION Then
                    ' Line R, X, G and B are passed on unchanged. The Sn column is not sent to the
                    ' solver.
                    miSistema.addLinea(.IDLINEA, .IDNUDO1, .IDNUDO2, .RLINEA, .XLINEA, .GLINEA, .BLINEA)
                End If
            End With
        Next

        For Each miTrafo In dsRedElectrica.TRANSFORMADORES.Rows
            With miTrafo
                If .CONEXION Then
                    ' Only the phase-shift angle is converted from degrees to radians; R, X and
                    ' the tap ratio pass through unchanged.
                    miSistema.addTrafo(.IDTRAFO, .IDNUDO1, .IDNUDO2, .RTRAFO, .XTRAFO, .TTRAFO, _
                                       .TANGTRAFO * Math.PI / 180)
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Copies solved values into the dsRedElectrica rows and saves them with update. dsRedElectrica
    ''' must still hold the rows loaded for this system, and each connected element must exist in
    ''' miSistema under the same id. Both hold after CargarSistema.
    ''' </summary>
    Public Sub actualizaSistema(ByVal miSistema As SistemaElectrico)
        Dim miFilaNodo As redelectricaDataSet.NUDOSRow
        Dim miNudo As Nudo
        Dim miFilaGenerador As redelectricaDataSet.GENERADORESRow
        Dim miGenerador As Generador
        Dim miFilaShunt As redelectricaDataSet.SHUNTSRow
        Dim miFilaLinea As redelectricaDataSet.LINEASRow
        Dim miLinea As Linea
        Dim miFilaTrafo As redelectricaDataSet.TRANSFORMADORESRow
        Dim miTrafo As Transformador
        Dim miFilaParametro As redelectricaDataSet.PARAMETROSFCRow
        Dim Sbase As Double


        ' The base is read through the parameters adapter from the file rather than from the
        ' dataset row, so it reflects the file even if that row was edited in memory.
        Sbase = ParametrosfcTableAdapter.SBASE

        For Each miFilaNodo In dsRedElectrica.NUDOS
            ' Buses are looked up by IDNUDO. Every bus row has a match, because CargarSistema
            ' added all of them.
            miNudo = miSistema.nudo(miFilaNodo.IDNUDO)
            With miFilaNodo
                .TIPONUDO = miNudo.tipoNudo
                .TENSIONMODULO = miNudo.U.modulo
                ' Radians go back to degrees, for example 0.5236 * 180 / π ≈ 30.
                .TENSIONARGUMENTO = miNudo.U.argumento * 180 / Math.PI
                ' CONEXION is derived from the solved type, so a bus the solver marks DESCONECTADO is
                ' saved as disconnected.
                .CONEXION = (miNudo.tipoNudo <> TIPONUDO.DESCONECTADO)
            End With
        Next

        For Each miFilaGenerador In dsRedElectrica.GENERADORES
            With miFilaGenerador
                ' Only connected, regulating generators get P and Q back. Non-regulating ones keep
                ' the values stored in the file.
                If .CONEXION And .Vregul Then
                    miGenerador = miSistema.generador(.IDGENERADOR)
                    ' Per unit times the base gives back file units, for example 0.5 * 100 = 50.
                    .Pg = miGenerador.P * Sbase
                    .Qg = miGenerador.Q * Sbase
                End If
            End With
        Next

        For Each miFilaShunt In dsRedElectrica.SHUNTS
            With miFilaShunt
                If .CONEXION Then
                    ' The solved shunt powers are stored in the PS and QS columns, scaled by the
                    ' base like the other powers.
                    .Qs = miSistema.shunt(.IDSHUNT).Q * Sbase
                    .Ps = miSistema.shunt(.IDSHUNT).P * Sbase
                End If
            End With
        Next

        For Each miFilaLinea In dsRedElectrica.LINEAS
            With miFilaLinea
                If .CONEXION Then
                    miLinea = miSistema.linea(.IDLINEA)
                    ' The flows at both ends are stored separately. P12 and Q12 belong to IDNUDO1,
                    ' and P21 and Q21 belong to IDNUDO2.
                    .PNUDO1 = miLinea.P12 * Sbase
                    .QNUDO1 = miLinea.Q12 * Sbase
                    .PNUDO2 = miLinea.P21 * Sbase
                    .QNUDO2 = miLinea.Q21 * Sbase
                End If
            End With
        Next

        For Each miFilaTrafo In dsRedElectrica.TRANSFORMADORES
            With miFilaTrafo
                If .CONEXION Then
                    miTrafo = miSistema.transformador(.IDTRAFO)
                    ' Transformer end flows are mapped and scaled the same way as line flows.
                    .PNUDO1 = miTrafo.P12 * Sbase
                    .QNUDO1 = miTrafo.Q12 * Sbase
                    .PNUDO2 = miTrafo.P21 * Sbase
                    .QNUDO2 = miTrafo.Q21 * Sbase
                End If
            End With
        Next

        ' Stamps the single parameters row with the current time and the solver's iteration count,
        ' so update saves them along with the results.
        miFilaParametro = dsRedElectrica.PARAMETROSFC(0)
        With miFilaParametro
            .FECHA = Date.Now
            .ITERACIONES = miSistema.getIteraciones
        End With
        ' Writes every edited row back through the adapters. Until this call, the results exist
        ' only in memory.
        update()
    End Sub

    ''' <summary>
    ''' Builds a fresh empty database at the given path, creates the schema and inserts the default
    ''' parameters row. The argument shadows the NombreArchivo field, so this does not switch
    ''' Archivo; callers set it afterwards, as both import methods do.
    ''' </summary>
    Public Sub CrearArchivo(ByVal NombreArchivo As String)
        'Funcion que sera llamada cuando el sistema se vaya a 
        'cargar por primera vez o cuando se va a resetear los valores de / al archivo
        'de datos
        Dim ConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & NombreArchivo
        Dim micatalogo As New ADOX.Catalog
        Dim Order As New Data.OleDb.OleDbCommand
        Dim miconexion As Data.OleDb.OleDbConnection

        ' Any existing file at the path is deleted first, because the catalog cannot create a
        ' database over an existing file.
        If Dir(NombreArchivo) <> "" Then Kill(NombreArchivo)
        Try
            ' ADOX creates the empty Jet database file. The Finally block drops the catalog's
            ' connection so the file is no longer held by ADOX when OleDb opens it.
            micatalogo.Create(ConnectionString)
        Finally
            micatalogo.ActiveConnection = Nothing
            micatalogo = Nothing
        End Try

        ' A single command and connection are reused for every statement below. The connection is
        ' opened once, just before the first execution, and closed at the end.
        Order.Connection = New Data.OleDb.OleDbConnection(ConnectionString)

        'CREAR LAS TABLAS
        Order.CommandText() = "CREATE TABLE PARAMETROSFC (" & _
        "TOLERANCIA DOUBLE DEFAULT 0.0001, " & _
        "MAXITERACIONES LONG DEFAULT 50, " & _
        "SBASE DOUBLE DEFAULT 100, " & _
        "USEMATLAB YESNO DEFAULT NO, " & _
        "ITERACIONES LONG, " & _
        "FECHA DATE, " & _
        "ID COUNTER PRIMARY KEY);"
        ' Keeps a reference to the connection so it can be closed after the last statement.
        miconexion = Order.Connection
        miconexion.Open()
        Order.ExecuteNonQuery()


        ' NUMERO is an autonumber, so it records insertion order. Both exports use it to number
        ' buses in order. IDNUDO is the key that every other table references.
        Order.CommandText() = "CREATE TABLE NUDOS (" & _
               "NUMERO COUNTER, IDNUDO TEXT(20) PRIMARY KEY, TIPONUDO SHORT, " & _
               "TENSIONMODULO DOUBLE, TENSIONARGUMENTO DOUBLE, TENSIONNOMINAL DOUBLE, CONEXION YESNO ); "
        Order.ExecuteNonQuery()

        ' Tables with REFERENCES are created after NUDOS because a foreign key needs its target
        ' table to exist. The CASCADE clauses make deletes and id renames of a bus propagate to
        ' its elements.
        Order.CommandText() = "CREATE TABLE GENERADORES (IDGENERADOR TEXT(20) PRIMARY KEY, " & _
                "IDNUDO TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
                "Pg DOUBLE, Qg DOUBLE, " & _
                "Vregul YESNO, Vprog DOUBLE, PMAX DOUBLE, PMIN DOUBLE, " & _
                "QMAX DOUBLE, QMIN DOUBLE, CONEXION YESNO);"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE CARGAS (IDCARGA TEXT(20) PRIMARY KEY, " & _
        "IDNUDO TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "PCARGA DOUBLE, QCARGA DOUBLE, CONEXION YESNO );"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE SHUNTS (IDSHUNT TEXT(20) PRIMARY KEY, " & _
        "IDNUDO TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "G DOUBLE, B DOUBLE, PS DOUBLE, QS DOUBLE, CONEXION YESNO );"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE LINEAS (IDLINEA TEXT(20) PRIMARY KEY, " & _
        "IDNUDO1 TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "IDNUDO2 TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "RLINEA DOUBLE, XLINEA DOUBLE, GLINEA DOUBLE, BLINEA DOUBLE, SN DOUBLE, PNUDO1 DOUBLE, " & _
        "PNUDO2 DOUBLE, QNUDO1 DOUBLE, QNUDO2 DOUBLE, CONEXION YESNO );"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE TRANSFORMADORES (IDTRAFO TEXT(20) PRIMARY KEY, " & _
         "IDNUDO1 TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "IDNUDO2 TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "SN DOUBLE," & _
        "RTRAFO DOUBLE, XTRAFO DOUBLE, TTRAFO DOUBLE, TANGTRAFO DOUBLE, PNUDO1 DOUBLE, " & _
        "PNUDO2 DOUBLE, QNUDO1 DOUBLE, QNUDO2 DOUBLE, CONEXION YESNO );"
        Order.ExecuteNonQuery()

        ' This table has no adapter in this class, so nothing here reads it or writes to it.
        Order.CommandText() = "CREATE TABLE TRAFO3DEV (ID3DEVTRAFO TEXT(20) PRIMARY KEY, " & _
         "IDNUDO1 TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "IDNUDO2 TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "IDNUDO3 TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE, " & _
        "SN DOUBLE," & _
        "XTRAFO12 DOUBLE, XTRAFO23 DOUBLE, XTRAFO13 DOUBLE, TTRAFO DOUBLE, " & _
        "TANGTRAFO DOUBLE, QNUDO1 DOUBLE, QNUDO2 DOUBLE, QNUDO3 DOUBLE, CONEXION YESNO );"
        Order.ExecuteNonQuery()

        ' Coordinate tables are created after their element tables, because each one references
        ' its element's key and is deleted along with it.
        Order.CommandText() = "CREATE TABLE NUDOSCOORDENADAS " & _
        "(IDNUDO TEXT(20) REFERENCES NUDOS(IDNUDO) ON DELETE CASCADE ON UPDATE CASCADE , " & _
        "COORDENADAX LONG DEFAULT 0, COORDENADAY LONG DEFAULT 0, ORIENTACION SHORT );"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE GENERADORESCOORDENADAS " & _
       "(IDGENERADOR TEXT(20) REFERENCES GENERADORES(IDGENERADOR) ON DELETE CASCADE ON UPDATE CASCADE , " & _
       "COORDENADAX LONG DEFAULT 0, COORDENADAY LONG DEFAULT 0, ORIENTACION SHORT );"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE CARGASCOORDENADAS " & _
       "(IDCARGA TEXT(20) REFERENCES CARGAS(IDCARGA) ON DELETE CASCADE ON UPDATE CASCADE , " & _
       "COORDENADAX LONG DEFAULT 0, COORDENADAY LONG DEFAULT 0, ORIENTACION SHORT );"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE SHUNTSCOORDENADAS " & _
       "(IDSHUNT TEXT(20) REFERENCES SHUNTS(IDSHUNT) ON DELETE CASCADE ON UPDATE CASCADE , " & _
       "COORDENADAX LONG DEFAULT 0, COORDENADAY LONG DEFAULT 0, ORIENTACION SHORT );"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE LINEASCOORDENADAS " & _
       "(IDLINEA TEXT(20) REFERENCES LINEAS(IDLINEA) ON DELETE CASCADE ON UPDATE CASCADE , " & _
       "COORDENADAX LONG DEFAULT 0, COORDENADAY LONG DEFAULT 0, ORIENTACION SHORT );"
        Order.ExecuteNonQuery()

        Order.CommandText() = "CREATE TABLE TRANSFORMADORESCOORDENADAS " & _
       "(IDTRAFO TEXT(20) REFERENCES TRANSFORMADORES(IDTRAFO) ON DELETE CASCADE ON UPDATE CASCADE , " & _
       "COORDENADAX LONG DEFAULT 0, COORDENADAY LONG DEFAULT 0, ORIENTACION SHORT );"
        Order.ExecuteNonQuery()

        'INSERTAR LOS VALORES INICIALES
        Order.CommandText() = "INSERT INTO PARAMETROSFC " & _
            "(TOLERANCIA,MAXITERACIONES,SBASE,USEMATLAB,ITERACIONES,FECHA) " & _
            "SELECT 0.0001,50,100,false, 0, ?"
        ' OleDb binds parameters by position to the ? placeholder, so the name @fecha is not used
        ' for matching. The row starts with tolerance 0.0001, 50 iterations and a base of 100.
        Order.Parameters.Add("@fecha", Data.OleDb.OleDbType.Date).Value = Date.Today
        Order.ExecuteNonQuery()

        miconexion.Close()

    End Sub

    ''' <summary>
    ''' Reads a case from sheet 1 of a workbook into a new temporary database. Row 3 column 2 holds
    ''' the base and row 4 column 2 the tolerance. Buses follow a "2. NUDOS" header and run until
    ''' "FIN NUDOS". Then comes a "3. LINEAS y TRAFOS" header, and branches run until "FIN LINEAS".
    ''' This is the layout exportarAExcelSellatia writes.
    ''' </summary>
    Public Sub importarDeExcelSellatia(ByVal strArchivo As String)


        Dim i As Integer = 1
        Dim c As Integer = 1
        Dim x As Integer = 1
        Dim y As Integer = 1
        Dim k As Integer = 1
        Dim z As Integer = 1
        Dim m As Integer = 1

        ' Maps each bus's 1-based row order in the sheet to its id. Branch rows name their end
        ' buses by that order number, so buses must be listed in the same order the branches
        ' assume.
        Dim hashNudos As Hashtable = New Hashtable
        Dim valorTipoNudo As Object
        Dim objHoja As Object, objExcel As Object, objLibroTrabajo As Object
        Dim sbase As Double

        'Abrimos aplicacion Excel
        objExcel = CreateObject("Excel.Application")
        Try
            objLibroTrabajo = objExcel.Workbooks.Open(strArchivo)

            'Nos referimos a hojas de Excel
            objHoja = objLibroTrabajo.Worksheets(1)

            'Creamos la Base de Datos
            If Dir("c:\flujocargas\temp.mdb") <> "" Then Kill("c:\flujocargas\temp.mdb")
            ' Leaves Archivo pointing at the temporary file, so later calls work on the imported
            ' case.
            CrearArchivo("c:\flujocargas\temp.mdb")
            Me.Archivo = "c:\flujocargas\temp.mdb"

            'Leyendo Parametros bases

            sbase = objHoja.Cells(3, 2).value
            ' The tolerance from the sheet is saved with 50 iterations and the sheet's base.
            setParametros(objHoja.Cells(4, 2).value, 50, sbase, False, 0, Date.Today)


            'Empezamos a cargar los nudos 
            c = 5
            ' A missing header aborts the import before any bus is written. If the cell is empty,
            ' the ToString call fails instead, and that error is caught and rethrown below.
            If objHoja.Cells(c, 1).value.ToString <> "2. NUDOS" Then
                Throw New Exception("El caso de estudio que intenta cargar no tiene informacion de nudos")
            End If


            c = c + 1
            ' Each row is one bus. The loop needs the "FIN NUDOS" marker, because an empty
            ' first-column cell makes ToString fail.
            Do While Not objHoja.Cells(c, 1).value.ToString = "FIN NUDOS"
                Dim miNudo As New Nudo
                miNudo.id = objHoja.Cells(c, 2).VALUE.ToString
                ' Duplicate keys make Add throw. Keys are sequential, so a duplicate bus id does
                ' not collide here, but the NUDOS primary key rejects it in addNudo.
                hashNudos.Add(i, miNudo.id)
                miNudo.U.modulo = objHoja.Cells(c, 10).value
                miNudo.U.argumento = objHoja.Cells(c, 11).value
                miNudo.Un = objHoja.Cells(c, 3).value

                valorTipoNudo = objHoja.Cells(c, 4).value
                ' Any text other than OSC, PV or PQ leaves tipoNudo as New Nudo set it.
                If valorTipoNudo = "OSC" Then
                    miNudo.tipoNudo = TIPONUDO.OSCILANTE
                ElseIf valorTipoNudo = "PV" Then
                    miNudo.tipoNudo = TIPONUDO.PV
                ElseIf valorTipoNudo = "PQ" Then
                    miNudo.tipoNudo = TIPONUDO.PQ
                End If

                ' The sheet holds per unit values, so they are multiplied by the base into file
                ' units, for example 0.5 * 100 = 50.
                miNudo.Pg = VariablesGlobales.Nz(objHoja.Cells(c, 5).value, 0) * sbase
                miNudo.Qg = VariablesGlobales.Nz(objHoja.Cells(c, 6).value, 0) * sbase
                miNudo.Qmax = VariablesGlobales.Nz(objHoja.Cells(c, 12).value, 99.99) * sbase
                miNudo.Qmin = VariablesGlobales.Nz(objHoja.Cells(c, 13).value, -99.99) * sbase
                miNudo.Pd = VariablesGlobales.Nz(objHoja.Cells(c, 7).value, 0) * sbase
                miNudo.Qd = VariablesGlobales.Nz(objHoja.Cells(c, 8).value, 0) * sbase

                addNudo(miNudo.id, miNudo.tipoNudo, miNudo.U.modulo, miNudo.U.argumento, miNudo.Un)

                ' Whether an oscillating bus also gets a generator depends on TIPONUDO's numeric
                ' order relative to PV. Generators get sequential ids G1, G2 and so on, and use
                ' the bus voltage magnitude as the set point.
                If miNudo.tipoNudo >= TIPONUDO.PV Then
                    addGenerador("G" & m, miNudo.id, True, miNudo.U.modulo, miNudo.Pg, miNudo.Qg, 9999, -9999, miNudo.Qmax, miNudo.Qmin)
                    m += 1
                End If

                ' A load is created only when either power is nonzero. Loads have their own
                ' counter, so ids run C1, C2 and so on.
                If miNudo.Pd <> 0 Or miNudo.Qd <> 0 Then
                    addcarga("C" & z, miNudo.id, miNudo.Pd, miNudo.Qd)
                    z += 1

                End If

                If VariablesGlobales.Nz(objHoja.Cells(c, 9).value <> 0, 0) <> 0 Then
                    ' The shunt takes G 0 and B from column 9 as it stands, without base scaling.
                    addshunt("S" & k, miNudo.id, 0, objHoja.Cells(c, 9).value)
                    k += 1
                End If

                i = i + 1
                c = c + 1
            Loop

            c = c + 1
            ' Exactly one row must separate the bus end marker from the branch header.
            If objHoja.Cells(c, 1).value.ToString <> "3. LINEAS y TRAFOS" Then
                Throw New Exception("El caso de estudio que intenta cargar no tiene informacion de ramas")
            End If

            c = c + 1
            Do While Not objHoja.Cells(c, 1).value.ToString = "FIN LINEAS"
                ' Column 4 selects the kind: "L" makes a line and "T" a transformer. Rows with any
                ' other code are skipped without error.
                If objHoja.Cells(c, 4).value.ToString = "L" Then
                    ' Columns 2 and 3 are bus order numbers turned back into ids through
                    ' hashNudos. Columns 6, 7 and 8 are R, X and B, and line G is always 0.
                    addLinea("L" & x, hashNudos(CInt(objHoja.cells(c, 2).value)), hashNudos(CInt(objHoja.Cells(c, 3).value)), objHoja.Cells(c, 6).value, objHoja.Cells(c, 7).value, 0, objHoja.Cells(c, 8).value)
                    x = x + 1
                Else
                    'addTRAFO
                    If objHoja.Cells(c, 4).value.ToString = "T" Then
                        ' Column 9 gives the tap ratio. The phase angle is set to 0 and Sn to
                        ' 9999.
                        addtrafo("T" & y, hashNudos(CInt(objHoja.Cells(c, 2).value)), _
                                 hashNudos(CInt(objHoja.Cells(c, 3).value)), objHoja.Cells(c, 6).value, objHoja.Cells(c, 7).value, objHoja.Cells(c, 9).value, 0, 9999)
                        y = y + 1
                    End If
                End If
                c = c + 1
            Loop


        Catch e As Exception
            ' Only the message is kept, so the original exception type and stack trace do not
            ' reach the caller.
            Throw New Exception(e.Message)
        Finally
            ' Runs on failure too, so the workbook is closed and Excel quits, also when the workbook
            ' could not be opened.
            If objLibroTrabajo IsNot Nothing Then objLibroTrabajo.Close()
            objExcel.Quit()

        End Try


    End Sub

    ''' <summary>
    ''' Reads an IEEE common format text case into a new temporary database. The first line gives
    ''' the base, the second must start with BUS, and bus rows end at -999. Then a BRANCH line is
    ''' followed by branch rows ending at -999. Fields are taken from fixed character positions.
    ''' </summary>
    Public Sub importarDeText(ByVal strArchivo As String)
        Dim i As Integer = 1
        Dim x As Integer = 1
        Dim z As Integer = 1
        Dim k As Integer = 1
        Dim c As Integer = 1
        Dim numNudo As Integer = 1
        Dim hashNudos As Hashtable = New Hashtable
        Dim renglon As String
        Dim gShunt As Double
        Dim miArchivo As New StreamReader(strArchivo)
        'Convertir el archivo IEEE a base de datos;
        'el sistema se va a referenciar mediante los ids
        'de las ramas y los nudos



        Try


            'Lo primero que debemos hacer es revisar q exista el archivo temporal
            'borrarlo y crear la base
            If Dir("c:\flujocargas\temp.mdb") <> "" Then Kill("c:\flujocargas\temp.mdb")
            ' Leaves Archivo on the temporary file, as the Excel import does.
            Me.CrearArchivo("c:\flujocargas\temp.mdb")
            Me.Archivo = "c:\flujocargas\temp.mdb"

            'Leyendo el archivo de texto
            renglon = miArchivo.ReadLine

            'Revisando los parámetros
            renglon = renglon.Replace(".", ",")
            ' Points become commas before any conversion, so the implicit String to Double
            ' conversions read decimals under a culture that uses a comma separator. The
            ' replacement is one character for one, so the fixed positions do not move. Mid is
            ' 1-based, so it reads six characters starting at index 31.
            renglon = Mid(renglon, 32, 6)
            ' The base read from the header is passed as a string and converted implicitly. The
            ' tolerance and iteration limit take fixed values.
            setParametros(0.0001, 50, renglon, False, 0, Date.Today)

            ' Only the first three characters of the second line are checked.
            renglon = miArchivo.ReadLine.Substring(0, 3)
            If renglon <> "BUS" Then
                Throw New Exception("El caso de estudio que intenta cargar no tiene informacion de nudos")
            End If

            'Leyendo Barras (Siempre empiezan desde la tercera fila)
            renglon = miArchivo.ReadLine
            ' The loop stops at the first row starting with -999. Rows shorter than the last field
            ' offset make Substring throw, and that error is reported through the catch below.
            Do While renglon.Substring(0, 4) <> "-999"
                'Utilizando miNudo obtengo los parametros que quiero para insertarlos
                ' en la base de datos
                renglon = renglon.Replace(".", ",")
                Dim bShunt As Double

                Dim miNudo As New Nudo

                ' The bus number in the first four characters becomes the key that branch rows use
                ' to find this bus.
                numNudo = renglon.Substring(0, 4) 'Almacenaria esta linea en el hashtable
                ' The id is the fixed 12-character field, so padding spaces are part of the stored
                ' id.
                miNudo.id = renglon.Substring(5, 12)
                hashNudos.Add(numNudo, miNudo.id)

                miNudo.U.modulo = renglon.Substring(27, 5)
                miNudo.U.argumento = renglon.Substring(33, 6)
                miNudo.Un = renglon.Substring(76, 7)
                ' The file's two-character type code is assigned directly, so its numbers must
                ' match TIPONUDO's values.
                miNudo.tipoNudo = renglon.Substring(24, 2)
                miNudo.Uprog = renglon.Substring(84, 5)
                miNudo.Pg = renglon.Substring(59, 8)
                miNudo.Qg = renglon.Substring(67, 8)
                miNudo.Qmax = renglon.Substring(90, 8)
                miNudo.Qmin = renglon.Substring(98, 8)
                miNudo.Pd = renglon.Substring(40, 9)
                miNudo.Qd = renglon.Substring(49, 9)
                gShunt = renglon.Substring(106, 7)
                bShunt = renglon.Substring(114, 7)

                addNudo(miNudo.id, miNudo.tipoNudo, miNudo.U.modulo, miNudo.U.argumento, miNudo.Un)

                ' A PV bus keeps the file's Q limits. An oscillating bus gets ±9999 limits. Both
                ' use the file's programmed voltage as the set point.
                If miNudo.tipoNudo = TIPONUDO.PV Or miNudo.tipoNudo = TIPONUDO.OSCILANTE Then
                    If miNudo.tipoNudo = TIPONUDO.PV Then
                        addGenerador("G" & i, miNudo.id, True, miNudo.Uprog, miNudo.Pg, miNudo.Qg, 9999, -9999, miNudo.Qmax, miNudo.Qmin)
                    Else 'Osc
                        addGenerador("G" & i, miNudo.id, True, miNudo.Uprog, miNudo.Pg, miNudo.Qg, 9999, -9999, 9999, -9999)
                    End If
                    i = i + 1
                End If

                If miNudo.Pd <> 0 Or miNudo.Qd <> 0 Then
                    addcarga("C" & z, miNudo.id, miNudo.Pd, miNudo.Qd)
                    z = z + 1
                End If
                ' A shunt is created when either G or B is nonzero, and the file values are passed
                ' on unchanged.
                If gShunt <> 0 Or bShunt <> 0 Then
                    addshunt("S" & k, miNudo.id, gShunt, bShunt)
                    k = k + 1
                End If


                renglon = miArchivo.ReadLine
            Loop

            renglon = miArchivo.ReadLine
            ' The line after the bus end marker must start with BRANCH; otherwise the import
            ' stops.
            If renglon.Substring(0, 6) <> "BRANCH" Then
                Throw New Exception("El caso de estudio que intenta cargar no tiene informacion de ramas")
            End If

            renglon = miArchivo.ReadLine
            Do While renglon.Substring(0, 4) <> "-999"
                renglon = renglon.Replace(".", ",")


                Dim t As Integer, idnudo1, idnudo2 As String, r, tang, tTrafo, bLinea, xRama As Double

                t = renglon.Substring(18, 1)
                ' Each end number is converted to Integer and looked up. An unknown number gives
                ' Nothing as the bus id, so the Insert then fails.
                idnudo1 = hashNudos(CInt(renglon.Substring(0, 4)))
                idnudo2 = hashNudos(CInt(renglon.Substring(5, 4)))
                r = renglon.Substring(19, 9)
                xRama = renglon.Substring(29, 10)
                bLinea = renglon.Substring(40, 9)
                tTrafo = renglon.Substring(76, 5)
                tang = renglon.Substring(83, 6)

                ' A tap ratio of 0 or 1 makes a line, and any other value makes a transformer. For
                ' example, 0.978 gives a transformer with that tap and the angle read from the
                ' file. Lines get G 0.
                If tTrafo = 1 Or tTrafo = 0 Then
                    addLinea("L" & x, idnudo1, idnudo2, r, xRama, 0, bLinea)
                    x = x + 1
                Else
                    addtrafo("T" & c, idnudo1, idnudo2, r, xRama, tTrafo, tang)
                    c = c + 1
                End If


                renglon = miArchivo.ReadLine
            Loop

        Catch e As Exception
            ' Only the message is kept. The Finally block still closes the reader, whichever line
            ' failed.
            Throw New Exception(e.Message)
        Finally
            miArchivo.Close()

        End Try


    End Sub


    ''' <summary>
    ''' Writes the case to a new workbook in the layout importarDeExcelSellatia reads. Parameters
    ''' come first, then one row per bus, numbered 1, 2 and so on in query order, then branches that
    ''' refer to buses by those numbers. Any existing file at the path is deleted first.
    ''' </summary>
    Public Sub exportarAExcelSellatia(ByVal strArchivoExcel As String)
        Dim miadaptador As Data.OleDb.OleDbDataAdapter
        Dim miconexion As Data.OleDb.OleDbConnection
        Dim midataset As New Data.DataSet
        Dim sql As String
        Dim midatarow As Data.DataRow
        Dim miobjetoExcel As Object
        Dim libro As Object
        Dim i As Integer = 1, c As Integer = 1
        Dim hashNudos As Hashtable = New Hashtable
        Dim sbase As Double

        miconexion = New Data.OleDb.OleDbConnection(redElectricaConectionString)
        ' The base is read through the adapter. It is concatenated into the bus query below, so
        ' the sums come out in per unit.
        sbase = ParametrosfcTableAdapter.SBASE
        miadaptador = New Data.OleDb.OleDbDataAdapter("select * from parametros", miconexion)

        'Si el archivo de Excel ya existe lo borramos
        If Dir(strArchivoExcel) <> "" Then Kill(strArchivoExcel)

        'Lanzamos la aplicacion Excel y nos referimos al libro de trabajo
        miobjetoExcel = CreateObject("Excel.Application")
        ' Excel is driven through late binding, so member names are resolved only at run time.
        libro = miobjetoExcel.Workbooks.Add

        'Desactivamos el cuadro de dialogo que advierte si se sobreescribe o no el libro
        miobjetoExcel.AlertBeforeOverwriting = False


        Dim fila As Integer = 1

        Try
            With miobjetoExcel
                ' Rows 1 to 5 are written at fixed positions because the importer reads the base
                ' and tolerance from rows 3 and 4 and expects the "2. NUDOS" header in row 5.
                .cells(1, 1).value = "1. PARAMETROS"
                .cells(2, 1).value = "CASO"
                .cells(2, 2).value = Archivo
                .cells(3, 1).value = "S Base"
                .cells(3, 2).value = ParametrosfcTableAdapter.SBASE
                .cells(4, 1).value = "Tolerancia"
                .cells(4, 2).value = ParametrosfcTableAdapter.TOLERANCIA
                .cells(5, 1).value = "2. NUDOS"
            End With

            fila = 6
            Dim y As Integer = 1

            ' Sums are divided by the base to return to per unit, for example 50 / 100 = 0.5,
            ' which undoes the import's multiplication. Each element table is summed per bus
            ' before the join, so two loads on a bus do not count its generators twice.
            Dim miSQL As String = "SELECT NUDOS.NUMERO, NUDOS.IDNUDO, NUDOS.TENSIONNOMINAL, " & _
                            "NUDOS.TIPONUDO AS TIPONUDO, SUM(GENERADORES.PG)/" & sbase & " AS PG, SUM(GENERADORES.QG)/" & sbase & " AS QG, " & _
                            "SUM(CARGAS.PCARGA)/" & sbase & " AS PD, SUM(CARGAS.QCARGA)/" & sbase & " AS QD, SUM(SHUNTS.B) AS B," & _
                            "NUDOS.TENSIONMODULO AS TENSION,NUDOS.TENSIONARGUMENTO AS ANGULO, " & _
                            "SUM(GENERADORES.QMAX)/" & sbase & " AS QMAX, SUM(GENERADORES.QMIN)/" & sbase & " AS QMIN " & _
                             "FROM ((NUDOS LEFT JOIN (SELECT IDNUDO, SUM(PG) AS PG, SUM(QG) AS QG, SUM(QMAX) AS QMAX, SUM(QMIN) AS QMIN " & _
                             "FROM GENERADORES GROUP BY IDNUDO) AS GENERADORES ON NUDOS.IDNUDO = GENERADORES.IDNUDO) " & _
                             "LEFT JOIN (SELECT IDNUDO, SUM(PCARGA) AS PCARGA, SUM(QCARGA) AS QCARGA FROM CARGAS GROUP BY IDNUDO) AS CARGAS " & _
                             "ON NUDOS.IDNUDO = CARGAS.IDNUDO) LEFT JOIN (SELECT IDNUDO, SUM(B) AS B FROM SHUNTS GROUP BY IDNUDO) AS SHUNTS ON " & _
                             "NUDOS.IDNUDO = SHUNTS.IDNUDO GROUP BY NUMERO,NUDOS.IDNUDO,TIPONUDO,TENSIONMODULO,TENSIONARGUMENTO,TENSIONNOMINAL "

            midataset.Clear()
            miadaptador.SelectCommand.CommandText = miSQL
            miadaptador.Fill(midataset, "nudos")

            For Each midatarow In midataset.Tables("nudos").Rows
                ' Maps bus id to its sheet number y, so the branch rows can write both ends as
                ' numbers that match the bus rows.
                hashNudos.Add(midatarow("idnudo"), y)
                With miobjetoExcel
                    .cells(fila, 1).value = y
                    ' Cell column c takes field c-1, so the SELECT order fixes the sheet layout: 2
                    ' id, 3 nominal voltage, 4 type, 5 Pg, 6 Qg, 7 Pd, 8 Qd, 9 B, 10 magnitude, 11
                    ' angle, 12 Qmax, 13 Qmin. These are the columns importarDeExcelSellatia
                    ' reads, so both must change together.
                    For c = 2 To midataset.Tables("nudos").Columns.Count
                        .Cells(fila, c).value = midatarow(c - 1)
                    Next

                    ' The numeric type just written to column 4 is replaced with the importer's
                    ' text codes. PQCONVERSO is written as PQ, so a re-import reads it back as PQ.
                    ' Any other type keeps its number.
                    Select Case midatarow("TIPONUDO")
                        Case TIPONUDO.PQ
                            .Cells(fila, 4).VALUE = "PQ"
                        Case TIPONUDO.PQCONVERSO
                            .Cells(fila, 4).VALUE = "PQ"
                        Case TIPONUDO.PV
                            .Cells(fila, 4).VALUE = "PV"
                        Case TIPONUDO.OSCILANTE
                            .Cells(fila, 4).VALUE = "OSC"
                    End Select
                End With
                fila += 1
                y = y + 1
            Next


            With miobjetoExcel
                .cells(fila, 1).value = "FIN NUDOS"
                ' The branch header goes directly below the end marker, which is the one-row gap
                ' the importer expects.
                .cells(fila + 1, 1).value = "3. LINEAS y TRAFOS"
            End With

            fila += 2

            ' The INNER JOINs keep only branches whose two end buses exist. UNION ALL keeps two
            ' parallel branches with the same ends and values as two rows.
            sql = "SELECT LINEAS.IDNUDO1, LINEAS.IDNUDO2, 'L' AS TIPO, 1 AS CIRCUITOS, LINEAS.RLINEA AS R, " & _
             "LINEAS.XLINEA AS X, LINEAS.BLINEA AS B, 1 AS T FROM (LINEAS INNER JOIN NUDOS ON LINEAS.IDNUDO1 = NUDOS.IDNUDO) " & _
             "INNER JOIN NUDOS AS NUDOS_1 ON LINEAS.IDNUDO2 = NUDOS_1.IDNUDO " & _
             "UNION ALL SELECT IDNUDO1, IDNUDO2, 'T' AS TIPO,1 AS CIRCUITOS, TRANSFORMADORES.RTRAFO AS R, TRANSFORMADORES.XTRAFO AS X, " & _
             "0 AS B, TTRAFO AS T FROM (TRANSFORMADORES INNER JOIN NUDOS ON TRANSFORMADORES.IDNUDO1 = NUDOS.IDNUDO) " & _
             "INNER JOIN NUDOS AS NUDOS_1 ON TRANSFORMADORES.IDNUDO2 = NUDOS_1.IDNUDO "

            midataset.Clear()
            miadaptador = New Data.OleDb.OleDbDataAdapter(sql, miconexion)
            miadaptador.Fill(midataset, "RAMAS")

            i = 0

            For Each midatarow In midataset.Tables("RAMAS").Rows
                i = i + 1
                With miobjetoExcel
                    ' Column 1 holds a running branch number starting at 1.
                    .Cells(fila, 1) = i

                    ' Both ends are written as bus numbers through hashNudos. The INNER JOINs in
                    ' the query guarantee that each end id was among the bus rows.
                    .cells(fila, 2).value = hashNudos(midatarow("idnudo1"))
                    .cells(fila, 3).value = hashNudos(midatarow("idnudo2"))

                    ' Field c-1 goes to column c+1, so TIPO lands in column 4, CIRCUITOS in 5, R
                    ' in 6, X in 7, B in 8 and T in 9. These are the columns the importer reads.
                    For c = 3 To midataset.Tables("RAMAS").Columns.Count
                        .Cells(fila, c + 1).value = midatarow(c - 1)
                    Next
                End With
                fila += 1
            Next

            With miobjetoExcel
                .Cells(fila, 1).value = "FIN LINEAS"
            End With

            ' The workbook is saved only after all rows are written. On failure, the Finally block
            ' still closes the workbook, quits Excel and closes the connection.
            libro.SaveAs(strArchivoExcel)

        Catch e As Exception
            Throw New Exception(e.Message)
        Finally
            'Variables de Excel
            libro.close()
            miobjetoExcel.quit()

            'Variables de Acceso
            miconexion.Close()
        End Try

        midataset.Clear()
        miadaptador = Nothing
        miobjetoExcel = Nothing

    End Sub

    ''' <summary>
    ''' Writes the case in IEEE common format text. A header line with the base is followed by bus
    ''' rows, then branch rows, then fixed loss zone, interchange and tie line sections. Buses are
    ''' numbered 1, 2 and so on in NUMERO order, and branches refer to them by those numbers.
    ''' </summary>
    Public Sub ExportToText(ByVal strArchivo As String)
        Dim miStreamWriter As New StreamWriter(strArchivo)
        Dim miadaptador As Data.OleDb.OleDbDataAdapter
        Dim miconexion As Data.OleDb.OleDbConnection
        Dim midataset As Data.DataSet
        Dim midatarow As Data.DataRow
        Dim sql As String = ""
        Dim cadena As String = ""
        Dim hashNudos As Hashtable
        Dim sbase As Double
        Dim numero As Integer

        midataset = New Data.DataSet
        ' The connection and the CargarBD call below use the global miRed instance, not
        ' necessarily this one, so both should point at the same file.
        miconexion = New Data.OleDb.OleDbConnection(VariablesGlobales.miRed.redElectricaConectionString)
        miadaptador = New Data.OleDb.OleDbDataAdapter("select * from parametros", miconexion)

        ' This base value is not used for conversion. Powers are written in the units stored in
        ' the file.
        sbase = ParametrosfcTableAdapter.SBASE

        hashNudos = New Hashtable
        numero = 1

        'Ahora cargo los datos que tengo la red eléctrica
        VariablesGlobales.miRed.CargarBD()


        Try

            ' The header takes its base from the first parameters row.
            sql = "select sbase,tolerancia from parametrosfc"
            miadaptador.SelectCommand.CommandText = sql

            miadaptador.Fill(midataset)

            ' The title is padded to 32 characters and the base follows it, which places the value
            ' roughly where importarDeText's Mid call reads it.
            cadena = "CALDAVEL - Caso MVA(BASE): ".PadRight(32) & midataset.Tables(0).Rows(0).Item("sbase")
            cadena = cadena & vbCrLf & "BUS DATA FOLLOWS" & vbCrLf

            ' Ordered by NUMERO, so file bus numbers follow insertion order. Each element table is
            ' summed per bus before the join, so each bus yields exactly one row, and a bus whose
            ' generators regulate to different voltages takes the highest.
            sql = "SELECT NUDOS.NUMERO, NUDOS.IDNUDO, 1 AS AREA, 1 AS ZONA,NUDOS.TIPONUDO, TENSIONMODULO AS TENSIONPU," & _
                "TENSIONARGUMENTO, NUDOS.TENSIONNOMINAL, SUM(CARGAS.PCARGA) AS PD, " & _
                "SUM(CARGAS.QCARGA) AS QD, SUM(GENERADORES.PG) AS PG, SUM(GENERADORES.QG) AS QG, " & _
                "GENERADORES.VPROG, SUM(GENERADORES.QMAX) AS QMAX, SUM(GENERADORES.QMIN) AS QMIN, " & _
                "SUM(SHUNTS.G) AS G, SUM(SHUNTS.B) AS B, 0 AS REMOTE " & _
                "FROM ((NUDOS LEFT JOIN (SELECT IDNUDO, SUM(PG) AS PG, SUM(QG) AS QG, MAX(VPROG) AS VPROG, SUM(QMAX) AS QMAX, " & _
                "SUM(QMIN) AS QMIN FROM GENERADORES GROUP BY IDNUDO) AS GENERADORES ON NUDOS.IDNUDO = GENERADORES.IDNUDO) " & _
                "LEFT JOIN (SELECT IDNUDO, SUM(PCARGA) AS PCARGA, SUM(QCARGA) AS QCARGA FROM CARGAS GROUP BY IDNUDO) AS CARGAS " & _
                "ON NUDOS.IDNUDO = CARGAS.IDNUDO) " & _
                "LEFT JOIN (SELECT IDNUDO, SUM(G) AS G, SUM(B) AS B FROM SHUNTS GROUP BY IDNUDO) AS SHUNTS ON NUDOS.IDNUDO = SHUNTS.IDNUDO " & _
                "GROUP BY NUDOS.NUMERO, NUDOS.IDNUDO, 1, 1, " & _
                "NUDOS.TIPONUDO, NUDOS.TENSIONMODULO, NUDOS.TENSIONARGUMENTO, NUDOS.TENSIONNOMINAL, GENERADORES.Vprog, 0 " & _
                "ORDER BY NUDOS.NUMERO;"

            miadaptador.SelectCommand.CommandText = sql
            midataset.Clear()
            miadaptador.Fill(midataset)

            For Each midatarow In midataset.Tables(0).Rows
                ' Maps bus id to the sequential file number, which the branch rows then use for
                ' both ends.
                hashNudos.Add(midatarow.Item("idnudo"), numero)
                ' Each field is padded to a fixed width so the values sit at set character
                ' positions. Missing sums from buses with no generators, loads or shunts become 0.
                cadena = cadena & numero.ToString.PadLeft(4) & " " & _
                    midatarow("IDNUDO").ToString.PadRight(12) & _
                midatarow("AREA").ToString.PadLeft(3) & _
                    midatarow("ZONA").ToString.PadLeft(3) & " " & _
                    midatarow("TIPONUDO").ToString.PadLeft(2) & " " & _
                Math.Round(CDbl(midatarow("TENSIONPU")), 4).ToString("0.0000") & _
                Math.Round(CDbl(midatarow("TENSIONARGUMENTO")), 2).ToString("0.00").PadLeft(7) & _
                VariablesGlobales.Nz(midatarow("PD"), 0).ToString("0.####").PadLeft(9) & _
                VariablesGlobales.Nz(midatarow("QD"), 0).ToString("0.####").PadLeft(9) & _
                VariablesGlobales.Nz(midatarow("PG"), 0).ToString("0.####").PadLeft(9) & _
                VariablesGlobales.Nz(midatarow("qg"), 0).ToString("0.####").PadLeft(8) & _
                VariablesGlobales.Nz(midatarow("tensionnominal"), 0).ToString("0.00").PadLeft(8) & _
                VariablesGlobales.Nz(midatarow("vprog"), 0).ToString("0.0000").PadLeft(7) & _
                VariablesGlobales.Nz(midatarow("qmax"), 0).ToString("0.00").PadLeft(8) & _
                VariablesGlobales.Nz(midatarow("qmin"), 0).ToString("0.00").PadLeft(8) & _
                VariablesGlobales.Nz(midatarow("g"), 0).ToString("0.0000").PadLeft(8) & _
                VariablesGlobales.Nz(midatarow("b"), 0).ToString("0.0000").PadLeft(8)

                numero += 1
                cadena = cadena & vbCrLf
            Next

            ' -999 ends the bus section, and the BRANCH DATA FOLLOWS header comes next, which is
            ' what importarDeText checks for.
            cadena = cadena & "-999" & vbCrLf
            cadena = cadena & "BRANCH DATA FOLLOWS" & vbCrLf

            sql = "SELECT NUDOS.idnudo AS IDNUDO1, NUDOS_1.idnudo AS IDNUDO2, 1 AS AREA, 1 AS ZONA, " & _
                "1 AS CIRCUITO, 0 AS TIPO, LINEAS.RLINEA AS R, LINEAS.XLINEA AS X, LINEAS.BLINEA AS B," & _
                "LINEAS.SN, 0 AS S2, 0 AS S3, 0 as CONTROLBUS, 0 AS SIDE, 1 AS T, 0 AS TANG, 0 AS MINTAP, " & _
                "0 AS MAXTAP, 0 AS TAPSTEP, 0 as stepsize, 0 AS MINLIMIT, 0 AS MAXLIMIT " & _
                  "FROM (LINEAS INNER JOIN NUDOS ON LINEAS.IDNUDO1 = NUDOS.IDNUDO) INNER JOIN NUDOS AS NUDOS_1 ON " & _
                  "LINEAS.IDNUDO2 = NUDOS_1.IDNUDO " & _
                  "UNION ALL SELECT NUDOS.idnudo AS IDNUDO1, NUDOS_1.idnudo AS IDNUDO2, 1 AS AREA, 1 AS ZONA, " & _
                      "1 AS CIRCUITO, 0 AS TIPO, TRANSFORMADORES.RTRAFO AS R, TRANSFORMADORES.XTRAFO AS X, " & _
                      "0 AS B, TRANSFORMADORES.SN, 0 AS S2, 0 AS S3, 0 as CONTROLBUS, 0 AS SIDE, TTRAFO AS T, " & _
                      "TANGTRAFO AS TANG, 0 AS MINTAP, 0 AS MAXTAP, 0 AS TAPSTEP, 0 as stepsize, 0 AS " & _
                      "MINLIMIT, 0 AS MAXLIMIT " & _
                  "FROM (TRANSFORMADORES INNER JOIN NUDOS ON TRANSFORMADORES.IDNUDO1 = NUDOS.IDNUDO) " & _
                  "INNER JOIN NUDOS AS NUDOS_1 ON TRANSFORMADORES.IDNUDO2 = NUDOS_1.IDNUDO "

            miadaptador.SelectCommand.CommandText = sql
            midataset.Clear()
            miadaptador.Fill(midataset)

            For Each midatarow In midataset.Tables(0).Rows
                ' Every branch is written with type 0. Lines carry tap 1 and angle 0, and
                ' transformers carry their stored tap and angle.
                cadena = cadena & hashNudos(midatarow("idnudo1")).ToString.PadLeft(4) & _
                " " & hashNudos(midatarow("idnudo2")).ToString.PadLeft(4) & " " & _
                midatarow("AREA").ToString.PadLeft(2) & _
                midatarow("ZONA").ToString.PadLeft(2) & "  " & _
                midatarow("CIRCUITO").ToString.PadLeft(1) & " " & _
                midatarow("TIPO").ToString.PadLeft(1) & _
                VariablesGlobales.Nz(midatarow("R"), 0).ToString("0.000000").PadLeft(10) & _
                VariablesGlobales.Nz(midatarow("X"), 0).ToString("0.000000").PadLeft(10) & _
                VariablesGlobales.Nz(midatarow("B"), 0).ToString("0.00000").PadLeft(10) & _
                VariablesGlobales.Nz(midatarow("SN"), 0).ToString.PadLeft(6) & _
                VariablesGlobales.Nz(midatarow("S2"), 0).ToString.PadLeft(6) & _
                VariablesGlobales.Nz(midatarow("S2"), 0).ToString.PadLeft(6) & _
                midatarow("controlbus").ToString.PadLeft(5) & " 0" & _
                VariablesGlobales.Nz(midatarow("t"), 0).ToString("0.0000").PadLeft(8) & _
                VariablesGlobales.Nz(midatarow("tang"), 0).ToString("0.00").PadLeft(8) & _
                VariablesGlobales.Nz(midatarow("mintap"), 0).ToString("0.0000").PadLeft(7) & _
                VariablesGlobales.Nz(midatarow("maxtap"), 0).ToString("0.0000").PadLeft(7) & _
                VariablesGlobales.Nz(midatarow("stepsize"), 0).ToString("0.0000").PadLeft(7) & _
                "0.0000".PadLeft(8) & _
                "0.0000".PadLeft(7)

                cadena = cadena & vbCrLf
            Next

            ' The remaining sections are fixed text, so the file has the full set of sections with
            ' a single loss zone and interchange entry.
            cadena = cadena & "-999" & vbCrLf & "LOSS ZONES FOLLOWS" & vbCrLf
            cadena = cadena & "  1 1" & vbCrLf & "-999" & vbCrLf & _
            "INTERCHANGE DATA FOLLOWS              1 ITEMS (HEADER)" & _
            vbCrLf & " 1    0      No Name     0.0   1.00  1         1" & vbCrLf & "-999" & vbCrLf & _
            "TIE LINES FOLLOW                      0 ITEMS (HEADER)" & vbCrLf & "-999" & vbCrLf & "END OF DATA" & vbCrLf

            ' Commas that the current culture put in decimals are turned into points, so the file
            ' uses points whatever the culture. The whole text is written in a single call.
            cadena = cadena.Replace(",", ".")
            miStreamWriter.WriteLine(cadena)


        Catch ex As Exception
            Throw New Exception("Error al exportar a archivo IEEE - " & ex.Message)
        Finally
            'Cerrar conexiones
            miStreamWriter.Close()
            miconexion.Close()
            midataset.Clear()
            miadaptador = Nothing

        End Try

    End Sub
End Class
