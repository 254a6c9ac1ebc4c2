' Stand-in for the framework's chart classes (Mono ships only an empty shell of this assembly).
' Only the members SummaryV2 calls; style-only members are kept as plain values.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
        StackedColumn
        StackedBar
    End Enum

    Public Enum ChartElementType
        DataPoint
    End Enum

    Public Enum AxisEnabled
        Auto
        [False]
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        IncreaseFont = 1
        DecreaseFont = 2
    End Enum

    Public Class ChartAreaCollection
        Inherits Collections.ObjectModel.Collection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits Collections.ObjectModel.Collection(Of Legend)
    End Class

    Public Class SeriesCollection
        Inherits Collections.ObjectModel.Collection(Of Series)
        Friend Owner As Chart

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Owner = Owner
            MyBase.InsertItem(index, item)
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class DataPointCollection
        Inherits Collections.ObjectModel.Collection(Of DataPoint)
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property YAxisType As AxisType
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Friend Owner As Chart
        Private labelText As String = ""

        ''' <summary>Repaints the chart that shows this series when the label changes.</summary>
        Public Property Label As String
            Get
                Return labelText
            End Get
            Set(value As String)
                labelText = value
                Owner?.Invalidate()
            End Set
        End Property
        Public Property LabelForeColor As Color = Color.Black
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class LabelStyle
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color = Color.Black
        Public Property Enabled As AxisEnabled
        Public Property Interval As Double
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid With {.Enabled = False}
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color = Color.White
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property Height As Single
        Public Property Width As Single
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Enabled As Boolean = True
        Public Property BackColor As Color = Color.White
        Public Property ForeColor As Color = Color.Black
        Public ReadOnly Property Position As New ElementPosition
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType
        Public Property Series As Series
        Public Property PointIndex As Integer
    End Class

    Public Class ToolTipEventArgs
        Inherits EventArgs
        Public Property HitTestResult As HitTestResult
        Public Property Text As String = ""
    End Class

End Namespace
