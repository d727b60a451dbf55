Imports AnalisisFlujoCargas
Imports AnalisisFlujoCargas.redelectricaDataSetTableAdapters
Imports AnalisisFlujoCargas.VariablesGlobales
Imports SistemasElectricos

' Every test works on the program's one RedElectrica (miRed) and its study file.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class RedElectricaTests

    ''' <summary>
    ''' A new study file with the three-bus network of the library tests, in MW on 100 MVA, and
    ''' the buses and one line placed on the diagram.
    ''' </summary>
    Friend Shared Sub NuevaRed()
        ' Every call reuses the same temp path. Archivo is set right after CrearArchivo so the add
        ' calls that follow write into that file.
        Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "prueba.mdb")
        miRed.CrearArchivo(archivo)
        miRed.Archivo = archivo
        ' Type 3 marks the slack and 0 a PQ bus. Powers are in MW on 100 MVA, so G2's 50 is 0.5 pu
        ' and the load of 100 + j40 is 1.0 + j0.4. The 1.05 tap and shunt S3 make this network
        ' differ from RedTresNudos.
        miRed.addNudo("N1", 3, 1.05, 0, 220)
        miRed.addNudo("N2", 0, 1, 0, 220)
        miRed.addNudo("N3", 0, 1, 0, 220)
        miRed.addGenerador("G1", "N1", True, 1.05, 0, 0, 999, -999, 999, -999)
        miRed.addGenerador("G2", "N2", True, 1.02, 50, 0, 200, 0, 100, -100)
        miRed.addcarga("C3", "N3", 100, 40)
        miRed.addshunt("S3", "N3", 0, 0.05)
        miRed.addLinea("L12", "N1", "N2", 0.02, 0.06, 0, 0.06)
        miRed.addLinea("L13", "N1", "N3", 0.08, 0.24, 0, 0.05)
        miRed.addtrafo("T23", "N2", "N3", 0, 0.1, 1.05, 0)
        miRed.addCoordenada("N1", 100, 100, tipoEquipo.NUDO)
        miRed.addCoordenada("N2", 300, 100, tipoEquipo.NUDO)
        ' N3 gets a fourth argument of 90. L13 gets two points, N1's and N3's positions, which the
        ' panel tests use to place and count drawings.
        miRed.addCoordenada("N3", 200, 250, tipoEquipo.NUDO, 90)
        miRed.addCoordenada("L13", 100, 100, tipoEquipo.LINEA)
        miRed.addCoordenada("L13", 200, 250, tipoEquipo.LINEA)
    End Sub

    Friend Shared Sub Resolver()
        Dim sis As SistemaElectrico = Nothing
        ' sis starts as Nothing, so CargarSistema must hand back the built system.
        ' actualizaSistema then writes the solution into the study file that Leer reads.
        miRed.CargarSistema(sis)
        Assert.True(sis.ResolverFlujoCargarNR())
        miRed.actualizaSistema(sis)
    End Sub

    ''' <summary>
    ''' The study file as it stands, read through the program's TableAdapters.
    ''' </summary>
    Friend Shared Function Leer() As redelectricaDataSet
        Dim ds As New redelectricaDataSet
        Dim cadena As String = miRed.redElectricaConectionString
        ' The adapters are held as Object, so Connection and Fill are late-bound. adaptadores and
        ' tablas pair by position and must keep the same order. Each connection string is set so
        ' the read comes from the current study file.
        Dim adaptadores() As Object = {New NUDOSTableAdapter, New GENERADORESTableAdapter, New CARGASTableAdapter, New SHUNTSTableAdapter,
            New LINEASTableAdapter, New TRANSFORMADORESTableAdapter, New PARAMETROSFCTableAdapter, New NUDOSCOORDENADASTableAdapter,
            New LINEASCOORDENADASTableAdapter}
        Dim tablas() As DataTable = {ds.NUDOS, ds.GENERADORES, ds.CARGAS, ds.SHUNTS, ds.LINEAS, ds.TRANSFORMADORES, ds.PARAMETROSFC,
            ds.NUDOSCOORDENADAS, ds.LINEASCOORDENADAS}
        For i As Integer = 0 To tablas.Length - 1
            adaptadores(i).Connection.ConnectionString = cadena
            adaptadores(i).Fill(tablas(i))
        Next
        Return ds
    End Function

    <Fact>
    Public Sub ResolverEscribeLosResultadosEnElArchivo()
        NuevaRed()
        Resolver()
        Dim ds As redelectricaDataSet = Leer()
        Assert.Equal(1.02, ds.NUDOS.FindByIDNUDO("N2").TENSIONMODULO, 6)
        Dim n3 As redelectricaDataSet.NUDOSRow = ds.NUDOS.FindByIDNUDO("N3")
        ' N3 must sag below 1 pu. Its angle is in degrees, as the panel label formats it with °,
        ' and must be below −1.
        Assert.InRange(n3.TENSIONMODULO, 0.9, 0.999)
        Assert.True(n3.TENSIONARGUMENTO < -1)
        Assert.True(n3.CONEXION)
        Assert.Equal(50, ds.GENERADORES.FindByIDGENERADOR("G2").Pg, 6)
        Dim l13 As redelectricaDataSet.LINEASRow = ds.LINEAS.FindByIDLINEA("L13")
        Assert.True(l13.PNUDO1 > 0 And l13.PNUDO2 < 0)
        ' The shunt's Mvar is B·V²·100. For example, at V = 0.97 this gives 0.05·0.9409·100 ≈
        ' 4.70.
        Assert.Equal(0.05 * n3.TENSIONMODULO ^ 2 * 100, ds.SHUNTS.FindByIDSHUNT("S3").Qs, 6)
        ' The slack covers the load and the losses that G2 leaves.
        Dim perdidas As Double = 0
        For Each r As redelectricaDataSet.LINEASRow In ds.LINEAS
            ' The MW at both ends of each branch add up to that branch's loss.
            perdidas += r.PNUDO1 + r.PNUDO2
        Next
        For Each r As redelectricaDataSet.TRANSFORMADORESRow In ds.TRANSFORMADORES
            perdidas += r.PNUDO1 + r.PNUDO2
        Next
        ' G2 stays at its 50 MW, so G1 gives 100 − 50 plus the losses, checked to two decimals in
        ' MW.
        Assert.Equal(100 - 50 + perdidas, ds.GENERADORES.FindByIDGENERADOR("G1").Pg, 2)
        Assert.True(ds.PARAMETROSFC(0).ITERACIONES > 0)
    End Sub

    <Fact>
    Public Sub ResetVuelveAlPerfilPlano()
        NuevaRed()
        Resolver()
        ' After reset every bus is at 1∠0, results such as G1's output, G2's Qg, the shunt's Qs
        ' and the branch flows are zero, and G2 keeps its scheduled 50 MW.
        miRed.reset()
        Dim ds As redelectricaDataSet = Leer()
        For Each n As redelectricaDataSet.NUDOSRow In ds.NUDOS
            Assert.Equal(1, n.TENSIONMODULO)
            Assert.Equal(0, n.TENSIONARGUMENTO)
        Next
        Assert.Equal(0, ds.GENERADORES.FindByIDGENERADOR("G1").Pg)
        Assert.Equal(0, ds.GENERADORES.FindByIDGENERADOR("G2").Qg)
        Assert.Equal(50, ds.GENERADORES.FindByIDGENERADOR("G2").Pg)
        Assert.Equal(0, ds.SHUNTS.FindByIDSHUNT("S3").Qs)
        Assert.Equal(0, ds.LINEAS.FindByIDLINEA("L12").QNUDO2)
        Assert.Equal(0, ds.TRANSFORMADORES.FindByIDTRAFO("T23").PNUDO1)
    End Sub

    <Fact>
    Public Sub BorrarUnNudoBorraSusElementos()
        NuevaRed()
        ' Deleting N3 must also remove C3, S3, L13, T23, N3's coordinate and both of L13's points.
        ' Neither generator is on N3, so both remain.
        miRed.deleteNudo("N3")
        Dim ds As redelectricaDataSet = Leer()
        Assert.Equal(2, ds.NUDOS.Count)
        Assert.Equal(0, ds.CARGAS.Count)
        Assert.Equal(0, ds.SHUNTS.Count)
        Assert.Equal({"L12"}, ds.LINEAS.Select(Function(l) l.IDLINEA))
        Assert.Equal(0, ds.TRANSFORMADORES.Count)
        Assert.Equal(2, ds.GENERADORES.Count)
        Assert.Equal(2, ds.NUDOSCOORDENADAS.Count)
        Assert.Equal(0, ds.LINEASCOORDENADAS.Count)
    End Sub

    <Fact>
    Public Sub RenombrarUnNudoLlevaSusElementos()
        NuevaRed()
        ' The rename goes straight through the TableAdapter and not through miRed, so the file
        ' itself must carry the new key into every row that refers to N3.
        Dim adaptador As New NUDOSTableAdapter
        adaptador.Connection.ConnectionString = miRed.redElectricaConectionString
        Dim nudos As New redelectricaDataSet.NUDOSDataTable
        adaptador.Fill(nudos)
        nudos.FindByIDNUDO("N3").IDNUDO = "B3"
        adaptador.Update(nudos)
        Dim ds As redelectricaDataSet = Leer()
        Assert.Null(ds.NUDOS.FindByIDNUDO("N3"))
        Assert.Equal("B3", ds.CARGAS.FindByIDCARGA("C3").IDNUDO)
        Assert.Equal("B3", ds.LINEAS.FindByIDLINEA("L13").IDNUDO2)
        Assert.Equal("B3", ds.TRANSFORMADORES.FindByIDTRAFO("T23").IDNUDO2)
        Assert.Contains("B3", ds.NUDOSCOORDENADAS.Select(Function(c) c.IDNUDO))
    End Sub

    Friend Shared Function Contenido() As String()
        Dim ds As redelectricaDataSet = Leer()
        Dim filas As New List(Of String)
        For Each n As redelectricaDataSet.NUDOSRow In ds.NUDOS
            ' Element ids are left out and ids are trimmed, so an import that renames elements
            ' still compares equal. The numbers are turned into text by & in the current culture,
            ' hence 0,02 in the expected strings.
            filas.Add(n.IDNUDO.Trim() & " " & n.TIPONUDO & " " & n.TENSIONNOMINAL)
        Next
        For Each c As redelectricaDataSet.CARGASRow In ds.CARGAS
            filas.Add(c.IDNUDO.Trim() & " carga " & c.PCARGA & " " & c.QCARGA)
        Next
        For Each s As redelectricaDataSet.SHUNTSRow In ds.SHUNTS
            filas.Add(s.IDNUDO.Trim() & " shunt " & s.B)
        Next
        For Each l As redelectricaDataSet.LINEASRow In ds.LINEAS
            filas.Add(l.IDNUDO1.Trim() & "-" & l.IDNUDO2.Trim() & " L " & l.RLINEA & " " & l.XLINEA & " " & l.BLINEA)
        Next
        For Each t As redelectricaDataSet.TRANSFORMADORESRow In ds.TRANSFORMADORES
            filas.Add(t.IDNUDO1.Trim() & "-" & t.IDNUDO2.Trim() & " T " & t.XTRAFO & " " & t.TTRAFO & " " & t.TANGTRAFO)
        Next
        Return filas.ToArray()
    End Function

    ''' <summary>
    ''' A second load and a second shunt on N3, a second generator on N2 with its own setpoint, and
    ''' a second L12.
    ''' </summary>
    Friend Shared Sub AnadirElementosRepetidos()
        ' These extras add up to N3 carrying 110 + j45. L12b is a parallel twin of L12 with equal
        ' values, so an export must keep both lines and sum the loads.
        miRed.addcarga("C4", "N3", 10, 5)
        miRed.addshunt("S4", "N3", 0, 0.02)
        miRed.addGenerador("G4", "N2", True, 1.03, 20, 0, 100, 0, 50, -50)
        miRed.addLinea("L12b", "N1", "N2", 0.02, 0.06, 0, 0.06)
    End Sub

    ''' <summary>Both export formats, read back: each bus one load, each parallel line kept.</summary>
    <Fact>
    Public Sub ExportarCuentaCadaElementoUnaVez()
        ' Each format starts from a fresh NuevaRed, because the import before it replaced the
        ' study's content.
        For Each formato As String In {"cf", "xls"}
            NuevaRed()
            AnadirElementosRepetidos()
            Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "repetidos." & formato)
            If formato = "cf" Then
                miRed.ExportToText(archivo)
                miRed.importarDeText(archivo)
            Else
                miRed.exportarAExcelSellatia(archivo)
                miRed.importarDeExcelSellatia(archivo)
            End If
            Dim filas() As String = Contenido()
            Assert.Contains("N3 carga 110 45", filas)
            Assert.Equal(2, filas.Count(Function(f) f = "N1-N2 L 0,02 0,06 0,06"))
        Next
    End Sub

    <Fact>
    Public Sub ImportarExportarEImportarFormatoIEEE()
        ' The relative path resolves against the working directory. The expected rows hold type
        ' codes 3, 2 and 0, and a transformer with a 0,975 tap and −3,5 angle. The exported file
        ' must then import back to the same rows.
        miRed.importarDeText("datos/tres.cf")
        Dim importado() As String = Contenido()
        Assert.Equal({"Uno 3 220", "Dos 2 220", "Tres 0 220", "Tres carga 100 40", "Tres shunt 0,05",
                      "Dos-Tres L 0,08 0,24 0,05", "Uno-Dos L 0,02 0,06 0,06", "Uno-Tres T 0,1 0,975 -3,5"}, importado)
        Dim exportado As String = IO.Path.Combine(IO.Path.GetTempPath(), "exportado.cf")
        miRed.ExportToText(exportado)
        miRed.importarDeText(exportado)
        Assert.Equal(importado, Contenido())
    End Sub
End Class
