' Stand-in for the Crystal Reports engine (namespace CrystalDecisions.CrystalReports.Engine):
' only the members the program calls. A report keeps the tables and formula texts it is handed
' and renders them as plain text: its name, each formula field, then each table's rows.
Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>The base of the generated report classes.</summary>
    Public Class ReportClass
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions

        ''' <summary>Writes the report, with the printer's name and the copies, to standard output.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Console.WriteLine("Printer: " & PrintOptions.PrinterName & ", copies: " & nCopies)
            Console.Write(ToText())
        End Sub

        Public Function ToText() As String
            Dim sb As New StringBuilder
            sb.AppendLine(Me.GetType().Name)
            For Each f As FormulaFieldDefinition In DataDefinition.FormulaFields.Fields
                sb.AppendLine(f.Name & ": " & f.Text)
            Next
            For Each t As Table In Database.Tables.All
                sb.AppendLine().AppendLine("[" & t.Name & "]")
                Dim view As DataView = If(TypeOf t.Source Is DataView, CType(t.Source, DataView), CType(t.Source, DataTable).DefaultView)
                sb.AppendLine(String.Join(" | ", view.Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each row As DataRowView In view
                    sb.AppendLine(String.Join(" | ", row.Row.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            Return sb.ToString()
        End Function
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    ''' <summary>The report's tables by name, each made when it is first named.</summary>
    Public Class Tables
        Friend ReadOnly All As New List(Of Table)

        Default Public ReadOnly Property Item(ByVal name As String) As Table
            Get
                Dim t As Table = All.FirstOrDefault(Function(x) x.Name = name)
                If t Is Nothing Then
                    t = New Table(name)
                    All.Add(t)
                End If
                Return t
            End Get
        End Property
    End Class

    Public Class Table
        Public ReadOnly Name As String
        Friend Source As Object = New DataTable

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        ''' <summary>Takes a DataTable or a DataView, whose filter the report keeps.</summary>
        Public Sub SetDataSource(ByVal dataSource As Object)
            Source = dataSource
        End Sub
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    ''' <summary>The report's formula fields by name, each made when it is first named.</summary>
    Public Class FormulaFieldDefinitions
        Friend ReadOnly Fields As New List(Of FormulaFieldDefinition)

        Default Public ReadOnly Property Item(ByVal name As String) As FormulaFieldDefinition
            Get
                Dim f As FormulaFieldDefinition = Fields.FirstOrDefault(Function(x) x.Name = name)
                If f Is Nothing Then
                    f = New FormulaFieldDefinition With {.Name = name}
                    Fields.Add(f)
                End If
                Return f
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinition
        Public Property Name As String
        Public Property Text As String = ""
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

End Namespace
