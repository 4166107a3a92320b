''' <summary>
''' Stands in for the display host: loads tinybar.dll from this folder, creates tinybar.LCDSmartie
''' by type name and calls its members by name. Arguments: function number, param1, param2.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim plugin = Assembly.LoadFrom(Path.Combine(AppContext.BaseDirectory, "tinybar.dll")).CreateInstance("tinybar.LCDSmartie")
        Console.WriteLine(CallByName(plugin, "GetMinRefreshInterval", CallType.Method))
        Console.WriteLine(CallByName(plugin, "function" & args(0), CallType.Method, args(1), args(2)))
    End Sub
End Module
