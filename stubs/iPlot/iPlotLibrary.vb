' Stand-in for the enums of the iPlot chart ActiveX control (its iPlotLibrary type library).
' Only the members the program uses are here.

Namespace iPlotLibrary

    ''' <summary>Kind of a limit; iplsLineY is a horizontal line at Line1Position.</summary>
    Public Enum TxiPlotLimitStyle
        iplsLineY
    End Enum

    ''' <summary>Pen of a limit line. 0 (no member) is a solid pen, the default.</summary>
    Public Enum TxPenStyle
        psDash = 1
    End Enum

    ''' <summary>Kind of a data cursor; ipcsValueX is a vertical line at an X position.</summary>
    Public Enum TxiPlotDataCursorStyle
        ipcsValueX
    End Enum

End Namespace
