' Stand-in for MATLAB's automation server, which cannot be had here: the object the program
' creates with CreateObject("Matlab.Application"). It keeps the matrices put into its workspace,
' accepts "syms S;", solves "x = A\b" for real through Math.NET Numerics, and refuses any other
' command with an error, as MATLAB does with one it cannot run.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports MathNet.Numerics.LinearAlgebra

<ProgId("Matlab.Application"), ComVisible(True)>
Public Class Aplicacion
    Private ReadOnly variables As New Dictionary(Of String, Matrix(Of Double))

    ''' <summary>A vector goes in as a column.</summary>
    Public Sub PutFullMatrix(ByVal nombre As String, ByVal espacio As String, ByVal real As Object, ByVal imaginaria As Object)
        If TypeOf real Is Double(,) Then
            variables(nombre) = Matrix(Of Double).Build.DenseOfArray(CType(real, Double(,)))
        Else
            variables(nombre) = Matrix(Of Double).Build.DenseOfColumnArrays(CType(real, Double()))
        End If
    End Sub

    ''' <summary>Fills the arrays given with the variable's values; its imaginary part is zero.</summary>
    Public Sub GetFullMatrix(ByVal nombre As String, ByVal espacio As String, ByRef real As Object, ByRef imaginaria As Object)
        Dim valores() As Double = variables(nombre).ToColumnMajorArray()
        Dim destino As Array = real
        For i As Integer = 0 To valores.Length - 1
            If destino.Rank = 1 Then destino.SetValue(valores(i), i) Else destino.SetValue(valores(i), i Mod destino.GetLength(0), i \ destino.GetLength(0))
        Next
        Array.Clear(CType(imaginaria, Array), 0, CType(imaginaria, Array).Length)
    End Sub

    Public Function Execute(ByVal orden As String) As String
        If orden.Trim() = "syms S;" Then Return ""
        Dim division As Match = Regex.Match(orden, "^\s*(\w+)\s*=\s*(\w+)\s*\\\s*(\w+)\s*;?\s*$")
        If Not division.Success Then Throw New COMException("Orden no reconocida: " & orden)
        variables(division.Groups(1).Value) = variables(division.Groups(2).Value).Solve(variables(division.Groups(3).Value))
        Return ""
    End Function
End Class
