Imports Renriren.Device

''' <summary>
''' Base of a panel family's configuration report. The subclass reads the active panel and adds
''' its sections in Generate.
''' </summary>
Public MustInherit Class ConfigReportGenerator

    ''' <summary>
    ''' The sections of the report being made, in the order Generate adds them.
    ''' </summary>
    Protected ReadOnly Property Sections As New List(Of ConfigReportSection)

    Protected MustOverride Sub Generate(type As DeviceType)

    ''' <summary>
    ''' Makes the report afresh for a panel of the given type and returns its sections.
    ''' </summary>
    Public Function GetSections(type As DeviceType) As List(Of ConfigReportSection)
        Sections.Clear()
        Generate(type)
        Return New List(Of ConfigReportSection)(Sections)
    End Function

End Class
