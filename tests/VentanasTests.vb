Imports System.Windows.Forms
Imports AnalisisFlujoCargas
Imports AnalisisFlujoCargas.VariablesGlobales

' The windows as MAIN joins them: MAIN.archivo points every view at the study file.
Public Class VentanasTests

    ''' <summary>The program's own MAIN, the default instance that VariablesGlobales calls.</summary>
    Friend Shared ReadOnly Property Principal As MAIN
        Get
            Return Global.AnalisisFlujoCargas.My.MyProject.Forms.MAIN
        End Get
    End Property

    Private Shared Sub AbrirRedResuelta()
        RedElectricaTests.NuevaRed()
        RedElectricaTests.Resolver()
        Principal.archivo = miRed.Archivo
    End Sub

    Private Shared Function Filas(ByVal lista As FrmListado) As DataGridViewRow()
        lista.Show()
        Return lista.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(f) Not f.IsNewRow).ToArray()
    End Function

    <Fact>
    Public Sub CadaListaMuestraLasFilasDelCasoResuelto()
        AbrirRedResuelta()
        Dim nudos As DataGridViewRow() = Filas(New ListNudos)
        Assert.Equal(3, nudos.Length)
        Dim n2 As DataGridViewRow = nudos.Single(Function(f) f.Cells("IDNUDO").Value = "N2")
        Assert.Equal(1.02, CDbl(n2.Cells("TENSION").Value), 6)
        Assert.Equal(50, CDbl(n2.Cells("PG").Value), 6)
        Assert.Equal(2, Filas(New ListGeneradores).Length)
        Assert.Equal(100, CDbl(Filas(New ListCargas).Single().Cells("Pd").Value), 6)
        Assert.Equal(1, Filas(New ListShunts).Length)
        Assert.Equal(3, Filas(New ListRamas).Length)
        Assert.Equal(2, Filas(New ListTransformadores).Length)
        Assert.Equal(2, Filas(New frmListadoDatosLineas).Length)
    End Sub
End Class
