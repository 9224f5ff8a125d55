' Stands in for Microsoft Excel's automation object (ProgId "Excel.Application"), which the program
' makes with CreateObject and drives late-bound to export a listing. Only what it calls is here:
' Workbooks.Add, a workbook's Sheets(i), a sheet's Cells(row, column) and Visible. Making the
' application visible is how Excel shows the workbook; here each sheet with cells is written as a
' CSV file in the temporary folder and its path is printed to standard output.
Imports System.Runtime.InteropServices

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Private ReadOnly Libros As New Workbooks()
        Private Visto As Boolean

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return Libros
            End Get
        End Property

        ''' <summary>Setting it to True writes every sheet that holds cells as a CSV file.</summary>
        Public Property Visible As Boolean
            Get
                Return Visto
            End Get
            Set(value As Boolean)
                Visto = value
                If Not value Then Return
                For Each Libro In Libros.Lista
                    For Each Hoja In Libro.Hojas.Values
                        If Hoja.Celdas.Count = 0 Then Continue For
                        Dim Archivo = IO.Path.Combine(IO.Path.GetTempPath(), "Excel-" & Guid.NewGuid().ToString("N") & ".csv")
                        IO.File.WriteAllText(Archivo, Hoja.Csv(), Text.Encoding.UTF8)
                        Console.WriteLine(Archivo)
                    Next
                Next
            End Set
        End Property
    End Class

    Public Class Workbooks
        Friend ReadOnly Lista As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim Libro As New Workbook()
            Lista.Add(Libro)
            Return Libro
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Hojas As New SortedDictionary(Of Integer, Worksheet)

        ''' <summary>Sheet by its 1-based index.</summary>
        Public ReadOnly Property Sheets(Index As Integer) As Worksheet
            Get
                If Index < 1 Then Throw New ArgumentOutOfRangeException(NameOf(Index))
                If Not Hojas.ContainsKey(Index) Then Hojas(Index) = New Worksheet()
                Return Hojas(Index)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Celdas As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        ''' <summary>Value of the cell at a 1-based row and column.</summary>
        Public Property Cells(Row As Integer, Column As Integer) As Object
            Get
                Dim Valor As Object = Nothing
                Celdas.TryGetValue(Tuple.Create(Row, Column), Valor)
                Return Valor
            End Get
            Set(value As Object)
                If Row < 1 OrElse Column < 1 Then Throw New ArgumentOutOfRangeException(NameOf(Row))
                Celdas(Tuple.Create(Row, Column)) = value
            End Set
        End Property

        ''' <summary>Rows 1 to the last used row and columns 1 to the last used column, comma separated;
        ''' a field holding a comma, quote or line break goes in quotes.</summary>
        Friend Function Csv() As String
            Dim Filas = Celdas.Keys.Max(Function(k) k.Item1)
            Dim Columnas = Celdas.Keys.Max(Function(k) k.Item2)
            Dim Texto As New Text.StringBuilder()
            For Fila = 1 To Filas
                Dim Campos As New List(Of String)
                For Columna = 1 To Columnas
                    Dim Campo = If(Convert.ToString(Cells(Fila, Columna)), "")
                    If Campo.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then Campo = """" & Campo.Replace("""", """""") & """"
                    Campos.Add(Campo)
                Next
                Texto.Append(String.Join(",", Campos)).Append(ControlChars.CrLf)
            Next
            Return Texto.ToString()
        End Function
    End Class

End Namespace
