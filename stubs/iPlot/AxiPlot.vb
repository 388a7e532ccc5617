' Stand-in for the iPlot chart ActiveX control (AxiPlotLibrary.AxiPlot, its Windows Forms wrapper).
' It has only the members the program uses. It keeps the points it is given, answers DataY,
' Count and PositionToPercent from them, scrolls the X axis so the newest point stays in view,
' and paints the visible channels, limits and data cursors, with the control's Text as title.

Namespace AxiPlotLibrary

    Public Class AxiPlot
        Inherits Control

        Private Shared ReadOnly Palette() As Color = {Color.Red, Color.Blue, Color.Green, Color.DarkOrange,
            Color.Purple, Color.Brown, Color.Magenta, Color.Teal, Color.Olive, Color.Navy, Color.DeepPink,
            Color.Black}

        Private ReadOnly Channels As New List(Of PlotChannel)
        Private ReadOnly Limits As New List(Of PlotLimit)
        Private ReadOnly Cursors As New List(Of PlotDataCursor)
        Private ReadOnly XAxes() As PlotXAxis = {New PlotXAxis}
        Private ReadOnly YAxes() As PlotYAxis = {New PlotYAxis}

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Sub AddChannel()
            Channels.Add(New PlotChannel(Me, Palette(Channels.Count Mod Palette.Length)))
        End Sub

        ''' <summary>Adds a limit, hidden until the code shows it, and returns its index.</summary>
        Public Function AddLimit() As Integer
            Limits.Add(New PlotLimit)
            Return Limits.Count - 1
        End Function

        ''' <summary>Adds a data cursor, hidden until the code shows it, and returns its index.</summary>
        Public Function AddDataCursor() As Integer
            Cursors.Add(New PlotDataCursor)
            Return Cursors.Count - 1
        End Function

        ' Every change to a channel, limit, cursor or axis goes through one of these accessors, so
        ' each of them asks for a repaint.
        Public ReadOnly Property Channel(ByVal Index As Integer) As PlotChannel
            Get
                Invalidate()
                Return Channels(Index)
            End Get
        End Property

        Public ReadOnly Property Limit(ByVal Index As Integer) As PlotLimit
            Get
                Invalidate()
                Return Limits(Index)
            End Get
        End Property

        Public ReadOnly Property DataCursor(ByVal Index As Integer) As PlotDataCursor
            Get
                Invalidate()
                Return Cursors(Index)
            End Get
        End Property

        Public ReadOnly Property XAxis(ByVal Index As Integer) As PlotXAxis
            Get
                Invalidate()
                Return XAxes(Index)
            End Get
        End Property

        Public ReadOnly Property YAxis(ByVal Index As Integer) As PlotYAxis
            Get
                Invalidate()
                Return YAxes(Index)
            End Get
        End Property

        ''' <summary>Empties every channel and moves the X axis back to start at 0.</summary>
        Public Sub ClearAllData()
            For Each Ch As PlotChannel In Channels
                Ch.Count = 0
            Next
            XAxes(0).Min = 0
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim G As Graphics = e.Graphics
            Dim X As PlotXAxis = XAxes(0)
            Dim Y As PlotYAxis = YAxes(0)
            Dim Area As New Rectangle(50, 22, Width - 50 - 150, Height - 22 - 20)

            G.Clear(BackColor)
            Using TitleFont As New Font(Font, FontStyle.Bold)
                G.DrawString(Text, TitleFont, Brushes.Black, 4, 3)
            End Using
            If Area.Width < 10 OrElse Area.Height < 10 Then Exit Sub
            If Y.Fit Then FitY(Y, X.Min)

            ' Grid, axes and their labels, four divisions each way.
            Dim RightAlign As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            Dim Centre As New StringFormat With {.Alignment = StringAlignment.Center}
            For I As Integer = 0 To 4
                Dim Py As Single = Area.Bottom - Area.Height * I / 4.0F
                Dim Px As Single = Area.Left + Area.Width * I / 4.0F
                G.DrawLine(Pens.Gainsboro, Area.Left, Py, Area.Right, Py)
                G.DrawLine(Pens.Gainsboro, Px, Area.Top, Px, Area.Bottom)
                G.DrawString(Format(Y.Min + Y.Span * I / 4, "0.#"), Font, Brushes.Black, Area.Left - 3, Py, RightAlign)
                G.DrawString(Format(X.Min + X.Span * I / 4, "0"), Font, Brushes.Black, Px, Area.Bottom + 3, Centre)
            Next
            G.DrawRectangle(Pens.Black, Area)

            G.SetClip(Area)
            For Each Ch As PlotChannel In Channels
                If Ch.Visible Then
                    Dim Points As New List(Of PointF)
                    For I As Integer = 0 To Ch.Count - 1
                        If Ch.Xs(I) >= X.Min Then
                            Points.Add(New PointF(CSng(Area.Left + (Ch.Xs(I) - X.Min) / X.Span * Area.Width),
                                                  CSng(Area.Bottom - (Ch.Ys(I) - Y.Min) / Y.Span * Area.Height)))
                        End If
                    Next
                    Using P As New Pen(Ch.LineColor, 2)
                        If Points.Count > 1 Then G.DrawLines(P, Points.ToArray())
                    End Using
                End If
            Next
            For Each L As PlotLimit In Limits
                If L.Visible Then
                    Using P As New Pen(ColorTranslator.FromOle(CInt(L.Color)))
                        If L.LineStyle = iPlotLibrary.TxPenStyle.psDash Then P.DashStyle = Drawing2D.DashStyle.Dash
                        Dim Py As Single = CSng(Area.Bottom - (L.Line1Position - Y.Min) / Y.Span * Area.Height)
                        G.DrawLine(P, Area.Left, Py, Area.Right, Py)
                    End Using
                End If
            Next
            For Each C As PlotDataCursor In Cursors
                If C.Visible Then
                    Using P As New Pen(ColorTranslator.FromOle(CInt(C.Color)))
                        Dim Px As Single = CSng(Area.Left + C.Pointer1Position / 100 * Area.Width)
                        G.DrawLine(P, Px, Area.Top, Px, Area.Bottom)
                    End Using
                End If
            Next
            G.ResetClip()

            ' Legend: the channels shown in it, one row each, right of the plot area.
            Dim Row As Integer = Area.Top
            For Each Ch As PlotChannel In Channels
                If Ch.VisibleInLegend Then
                    Using P As New Pen(Ch.LineColor, 2)
                        G.DrawLine(P, Area.Right + 8, Row + 7, Area.Right + 26, Row + 7)
                    End Using
                    G.DrawString(Ch.TitleText, Font, Brushes.Black, Area.Right + 30, Row)
                    Row += 15
                End If
            Next
        End Sub

        ' Fits the Y range to the visible channels' points in view and the visible limits, with a
        ' 5 % margin. Without any of them the range stays as it was.
        Private Sub FitY(ByVal Y As PlotYAxis, ByVal FromX As Double)
            Dim Lo As Double = Double.MaxValue, Hi As Double = Double.MinValue
            For Each Ch As PlotChannel In Channels
                If Ch.Visible Then
                    For I As Integer = 0 To Ch.Count - 1
                        If Ch.Xs(I) >= FromX Then
                            Lo = Math.Min(Lo, Ch.Ys(I))
                            Hi = Math.Max(Hi, Ch.Ys(I))
                        End If
                    Next
                End If
            Next
            For Each L As PlotLimit In Limits
                If L.Visible Then
                    Lo = Math.Min(Lo, L.Line1Position)
                    Hi = Math.Max(Hi, L.Line1Position)
                End If
            Next
            If Lo > Hi Then Exit Sub
            If Hi - Lo < 1 Then
                Lo -= 0.5
                Hi += 0.5
            End If
            Y.Min = Lo - (Hi - Lo) * 0.05
            Y.Span = (Hi - Lo) * 1.1
        End Sub

    End Class

    Public Class PlotChannel
        Private ReadOnly Plot As AxiPlot
        Friend ReadOnly LineColor As Color
        Friend ReadOnly Xs As New List(Of Double)
        Friend ReadOnly Ys As New List(Of Double)

        Public Property TitleText As String = ""
        Public Property Visible As Boolean = True
        Public Property VisibleInLegend As Boolean = True

        Friend Sub New(ByVal Plot As AxiPlot, ByVal LineColor As Color)
            Me.Plot = Plot
            Me.LineColor = LineColor
        End Sub

        ''' <summary>Appends a point; the X axis scrolls so that it stays in view.</summary>
        Public Sub AddXY(ByVal X As Double, ByVal Y As Double)
            Xs.Add(X)
            Ys.Add(Y)
            Plot.XAxis(0).Follow(X)
        End Sub

        ''' <summary>Y of the point at Index (0 = the first point added).</summary>
        Public Function DataY(ByVal Index As Integer) As Double
            Return Ys(Index)
        End Function

        ''' <summary>The number of points; setting it keeps only the first ones (0 empties).</summary>
        Public Property Count As Integer
            Get
                Return Xs.Count
            End Get
            Set(ByVal Value As Integer)
                Xs.RemoveRange(Value, Xs.Count - Value)
                Ys.RemoveRange(Value, Ys.Count - Value)
            End Set
        End Property
    End Class

    Public Class PlotLimit
        Public Property Style As iPlotLibrary.TxiPlotLimitStyle
        Public Property LineStyle As iPlotLibrary.TxPenStyle
        ''' <summary>OLE colour (0x00BBGGRR).</summary>
        Public Property Color As UInteger
        ''' <summary>The Y value of the line.</summary>
        Public Property Line1Position As Double
        Public Property Visible As Boolean
    End Class

    Public Class PlotDataCursor
        Public Property Style As iPlotLibrary.TxiPlotDataCursorStyle
        ''' <summary>OLE colour (0x00BBGGRR).</summary>
        Public Property Color As UInteger
        Public Property UseChannelColor As Boolean
        Public Property Enabled As Boolean
        Public Property HintShow As Boolean
        Public Property Visible As Boolean
        ''' <summary>Where the line stands, in percent of the X axis (0 = Min, 100 = Min + Span).</summary>
        Public Property Pointer1Position As Double
    End Class

    Public Class PlotXAxis
        Friend Min As Double = 0
        Public Property Span As Double = 100

        ''' <summary>Where Position lies on the axis as a fraction: 0 at Min, 1 at Min + Span.</summary>
        Public Function PositionToPercent(ByVal Position As Double) As Double
            Return (Position - Min) / Span
        End Function

        Friend Sub Follow(ByVal X As Double)
            If X > Min + Span Then Min = X - Span
        End Sub
    End Class

    Public Class PlotYAxis
        Friend Min As Double = 0
        Friend Span As Double = 100
        Friend Fit As Boolean = False

        ''' <summary>Fits the Y range to the data; from then on it follows the data at each paint.</summary>
        Public Sub ZoomToFitFast()
            Fit = True
        End Sub
    End Class

End Namespace
