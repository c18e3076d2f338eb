' Stand-in for the Crystal Reports runtime (a report renderer, not rebuilt here). It keeps what the program
' hands a report (the file loaded, the parameter values, the record selection formula, the paper settings)
' and its viewer shows that as plain text. No .rpt file is read.
Namespace CrystalDecisions.Shared

    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperLetter = 1
        PaperLegal = 5
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public ReadOnly Property ConnectionInfo As New ConnectionInfo
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource
    ' The program imports this namespace and uses nothing of it.
    Friend Class ReportSourceNamespace
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class Table
        Public ReadOnly Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo
        Public Sub ApplyLogOnInfo(ByVal info As CrystalDecisions.Shared.TableLogOnInfo)
            _LogOnInfo = info
        End Sub
    End Class

    Public Class Database
        ' A report read from no .rpt file has no tables of its own.
        Public ReadOnly Property Tables As New List(Of Table)
    End Class

    Public Class ReportObject
    End Class

    Public Class SubreportObject
        Inherits ReportObject
        Public Property SubreportName As String
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New List(Of ReportObject)
    End Class

    Public Class PrintOptions
        Public Property PaperSize As CrystalDecisions.Shared.PaperSize
        Public Property PaperOrientation As CrystalDecisions.Shared.PaperOrientation
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Public ReadOnly Property FileName As String
        Public ReadOnly Property Parameters As New SortedDictionary(Of Integer, Object)
        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public Property UserID As String
        Public Property Password As String

        Public Sub Load(ByVal filename As String)
            _FileName = filename
        End Sub

        ' The document no longer holds the report it loaded.
        Public Sub Close()
            _FileName = Nothing
        End Sub

        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String)
            Me.UserID = user
            Me.Password = password
        End Sub

        Public Sub SetParameterValue(ByVal index As Integer, ByVal value As Object)
            Parameters(index) = value
        End Sub

        Public Function OpenSubreport(ByVal name As String) As ReportDocument
            Dim sub1 As New ReportDocument
            sub1.Load(name)
            Return sub1
        End Function

        ''' <summary>What the viewer shows: the report as the program set it up.</summary>
        Public Overrides Function ToString() As String
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("Reporte: " & FileName)
            For Each p As KeyValuePair(Of Integer, Object) In Parameters
                sb.AppendLine("Parámetro " & p.Key & ": " & Convert.ToString(p.Value))
            Next
            sb.AppendLine("Fórmula de selección: " & RecordSelectionFormula)
            sb.AppendLine("Papel: " & PrintOptions.PaperSize.ToString() & ", " & PrintOptions.PaperOrientation.ToString())
            Return sb.ToString()
        End Function
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>Shows, as plain text, the report it is given.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly Texto As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both}
        Private mReporte As Object

        Public Sub New()
            Controls.Add(Texto)
        End Sub

        Public Property ActiveViewIndex As Integer

        Public Property ReportSource As Object
            Get
                Return mReporte
            End Get
            Set(ByVal value As Object)
                mReporte = value
                Texto.Text = If(value Is Nothing, "", value.ToString().Replace(vbCr, "").Replace(vbLf, vbCrLf))
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Texto.Text
            End Get
            Set(ByVal value As String)
                Texto.Text = value
            End Set
        End Property
    End Class

End Namespace
