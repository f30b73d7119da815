Imports ConfigurableConnection

''' <summary>
''' Example use of the ConfigurableConnection library: creates the settings file (in the working
''' folder on systems without a C: drive), saves one entry and prints the five connection strings.
''' </summary>
Module Program

    Sub Main(ByVal args As String())
        Connection.CreateConnectionFile()
        Connection.SaveHarmonyString("localhost", "HarmonyData", "harmony", "secret")
        Console.WriteLine(Connection.GetCommonString())
        Console.WriteLine(Connection.GetXgardString())
        Console.WriteLine(Connection.GetHarmonyString())
        Console.WriteLine(Connection.GetGasmasterIIIString())
        Console.WriteLine(Connection.GetEFACSString())
    End Sub

End Module
