Imports System.IO
Imports AnalisisFlujoCargas
Imports AnalisisFlujoCargas.VariablesGlobales
Imports NPOI.HSSF.UserModel

' The study's Excel import and export and the MATLAB solve, through the program's CreateObject calls.
Public Class ExcelYMatlabTests

    ''' <summary>
    ''' The study goes out to an .xls workbook and comes back in. Contenido reduces it to one string
    ''' per bus, load, shunt and branch, so the whole network can be compared as two arrays. After
    ''' the import, miRed.Archivo is expected to be c:\flujocargas\temp.mdb, not the prueba.mdb the
    ''' network was built in.
    ''' </summary>
    <Fact>
    Public Sub ExportarEImportarExcelDevuelveLaMismaRed()
        RedElectricaTests.NuevaRed()
        Dim original() As String = RedElectricaTests.Contenido()
        Dim libro As String = Path.Combine(Path.GetTempPath(), "red.xls")
        miRed.exportarAExcelSellatia(libro)
        miRed.importarDeExcelSellatia(libro)
        Assert.Equal("c:\flujocargas\temp.mdb", miRed.Archivo)
        Assert.Equal(original, RedElectricaTests.Contenido())
    End Sub

    <Fact>
    Public Sub ImportarUnaHojaSinNudosAvisa()
        ' This workbook has two values in the second column and the lines-and-transformers
        ' heading, but no bus rows. The import must throw a plain Exception with exactly this
        ' message.
        Dim libro As New HSSFWorkbook()
        Dim hoja = libro.CreateSheet("Hoja1")
        hoja.CreateRow(2).CreateCell(1).SetCellValue(100)
        hoja.CreateRow(3).CreateCell(1).SetCellValue(0.0001)
        hoja.CreateRow(4).CreateCell(0).SetCellValue("3. LINEAS y TRAFOS")
        Dim ruta As String = Path.Combine(Path.GetTempPath(), "sinnudos.xls")
        Using archivo As FileStream = File.Create(ruta)
            libro.Write(archivo)
        End Using
        Dim e As Exception = Assert.Throws(Of Exception)(Sub() miRed.importarDeExcelSellatia(ruta))
        Assert.Equal("El caso de estudio que intenta cargar no tiene informacion de nudos", e.Message)
    End Sub

    <Fact>
    Public Sub ResolverConMatlabDaLasMismasTensiones()
        RedElectricaTests.NuevaRed()
        RedElectricaTests.Resolver()
        Dim sinMatlab As redelectricaDataSet.NUDOSDataTable = RedElectricaTests.Leer().NUDOS
        ' reset brings the study back to the flat start, so the second solve after setParametros
        ' begins where the first did. Its voltages must then match the first solve's to nine
        ' decimals.
        miRed.reset()
        miRed.setParametros(0.0001, 50, 100, True, 0, Date.Today)
        RedElectricaTests.Resolver()
        For Each n As redelectricaDataSet.NUDOSRow In RedElectricaTests.Leer().NUDOS
            Assert.Equal(sinMatlab.FindByIDNUDO(n.IDNUDO).TENSIONMODULO, n.TENSIONMODULO, 9)
            Assert.Equal(sinMatlab.FindByIDNUDO(n.IDNUDO).TENSIONARGUMENTO, n.TENSIONARGUMENTO, 9)
        Next
    End Sub
End Class
