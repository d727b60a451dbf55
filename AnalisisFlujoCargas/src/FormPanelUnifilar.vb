''' <summary>
''' Connects the drawing panel inherited from InterfaceGrafica.formPanelUnifilar to the shared
''' VariablesGlobales module. Each placement event raised by the base form is passed on, with its
''' position, angle and node identifiers, to the matching VariablesGlobales routine. The editar
''' event is routed by element type to the matching abrir routine. The form keeps no state of its
''' own; element data lives behind VariablesGlobales.
''' </summary>
Public Class FormPanelUnifilar
    Inherits InterfaceGrafica.formPanelUnifilar

    Private Sub FormPanelUnifilar_altaNudo(ByVal punto As System.Drawing.Point, ByVal angulo As Integer) Handles Me.altaNudo
        ' The event gives the angle as Integer and it is narrowed to Short here; CShort throws
        ' OverflowException outside -32768 to 32767 (40000 fails, while 90 passes as 90).
        VariablesGlobales.altadenudo(punto, CShort(angulo))
    End Sub

    Private Sub FormPanelUnifilar_altaGenerador(ByVal punto As System.Drawing.Point, ByVal idnudo As String, ByVal angulo As Short) Handles Me.altaGenerador
        VariablesGlobales.altadeGenerador(punto, idnudo, angulo)
    End Sub

    Private Sub FormPanelUnifilar_altaCarga(ByVal punto As System.Drawing.Point, ByVal idnudo As String, ByVal angulo As Short) Handles Me.altaCarga
        VariablesGlobales.altadeCarga(punto, idnudo, angulo)
    End Sub

    Private Sub FormPanelUnifilar_altashunt(ByVal punto As System.Drawing.Point, ByVal idnudo As String, ByVal angulo As Short) Handles Me.altashunt
        VariablesGlobales.altadeshunt(punto, idnudo, angulo)
    End Sub

    ''' <summary>
    ''' Lines arrive as PointF vertices, whereas transformers come as integer Point arrays.
    ''' </summary>
    Private Sub FormPanelUnifilar_AltaLinea(ByVal puntos() As System.Drawing.PointF, ByVal idnudo1 As String, ByVal idnudo2 As String) Handles Me.altaLinea
        VariablesGlobales.AltadeLinea(puntos, idnudo1, idnudo2)
    End Sub

    Private Sub FormPanelUnifilar_altaTrafo(ByVal puntos() As System.Drawing.Point, ByVal idnudo1 As String, ByVal idnudo2 As String) Handles Me.altaTrafo
        VariablesGlobales.altadeTransformador(puntos, idnudo1, idnudo2)
    End Sub

    Private Sub FormPanelUnifilar_editar(ByVal tipoElemento As InterfaceGrafica.tipoDibujo, ByVal id As String) Handles Me.editar
        ' Element types with no Case here are ignored and nothing opens.
        Select Case tipoElemento
            Case InterfaceGrafica.tipoDibujo.nudo
                VariablesGlobales.abrirNudo(id)
            Case InterfaceGrafica.tipoDibujo.generador
                VariablesGlobales.abrirGenerador(id)
            Case InterfaceGrafica.tipoDibujo.carga
                VariablesGlobales.abrirCarga(id)
            Case InterfaceGrafica.tipoDibujo.shunt
                VariablesGlobales.abrirShunt(id)
            Case InterfaceGrafica.tipoDibujo.linea
                VariablesGlobales.abrirLinea(id)
            Case InterfaceGrafica.tipoDibujo.transformador
                VariablesGlobales.abrirTrafo(id)
        End Select
    End Sub

    Private Sub FormPanelUnifilar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
