''' <summary>
''' Lists the radar plot view choices: both directions, forward only, or backward only.
''' </summary>
Public Enum RadarPlotViewEnum
    Both
    Forward
    Backward
End Enum
