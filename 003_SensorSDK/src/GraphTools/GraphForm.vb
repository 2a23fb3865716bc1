Imports ZedGraph

Namespace GraphTools
    ''' <summary>
    ''' Plots a sensor log's readings against time, and shows itself.
    ''' </summary>
    Public Class GraphForm

        ''' <summary>
        ''' The constructor both builds the chart and shows the form, so creating a GraphForm is
        ''' enough to display it and callers need not call Show.
        ''' </summary>
        Public Sub New(ByVal log As SensorInterfaceLibrary.Log)
            InitializeComponent()
            Dim myPane As GraphPane = Me.gph_log.GraphPane
            myPane.Title.Text = "Log of " & log.ToString()
            myPane.XAxis.Title.Text = "Time"
            ' A Date axis expects each X value to be an XDate double, which is why the loop
            ' converts every reading time through XDate instead of passing Date values.
            myPane.XAxis.Type = AxisType.Date
            myPane.YAxis.Title.Text = "CO2 Concentration (ppm)"
            myPane.Y2Axis.Title.Text = "Temp (C), RH (%)"
            myPane.Y2Axis.IsVisible = True

            Dim co2 As New PointPairList
            Dim temp As New PointPairList
            Dim rh As New PointPairList
            ' Temp and RH are indexed with the same i, so they must hold at least as many readings
            ' as CO2; an empty log gives three empty curves.
            For i As Integer = 0 To log.CO2.Count - 1
                Dim time As Double = New XDate(log.TimeOf(i))
                co2.Add(time, log.CO2(i))
                temp.Add(time, log.Temp(i))
                rh.Add(time, log.RH(i))
            Next
            myPane.AddCurve("CO2", co2, Color.Blue, SymbolType.Square)
            ' Temperature and humidity go on the right-hand Y2 axis because their values are far
            ' smaller than ppm and would sit flat on the CO2 scale.
            myPane.AddCurve("Temp", temp, Color.Red, SymbolType.None).IsY2Axis = True
            myPane.AddCurve("RH", rh, Color.Green, SymbolType.None).IsY2Axis = True

            ' AxisChange recomputes the axis ranges from the curves just added; without it the
            ' scales would not fit the data.
            Me.gph_log.AxisChange()
            Me.Show()
        End Sub
    End Class
End Namespace
