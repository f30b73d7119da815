''' <summary>
''' Colours of event-log rows by kind of event.
''' </summary>
Public NotInheritable Class LogColours
    Public Shared Service As Color = Color.RoyalBlue
    Public Shared Alarm As Color = Color.Red
    Public Shared StatusClear As Color = Color.ForestGreen
    Public Shared StatusSet As Color = Color.DarkOrange
End Class
