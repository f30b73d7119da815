''' <summary>
''' The calibration tools, one per tab of the calibration page.
''' </summary>
Public Enum ToolType
    Zero
    Calibrate
    Bump
    AoutCalibrate
    Restore
End Enum

''' <summary>
''' The looks of a drawn button (see AppGlobals.GenerateGradientBackground).
''' </summary>
Public Enum ButtonStyleType
    Normal
    Disabled
    Pressed
    Highlight
    Label
    Border
End Enum
