' Stand-in for the flight simulator's executable (see FalconBMS.vbproj beside this file).
Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Given /register, writes the grandparent folder of the exe and fixed pilot values into the
''' machine registry; otherwise only prints a message.
''' </summary>
Module Program
    Sub Main(args As String())
        ' The exe stands in Bin\x64 of its installation, two folders below the install folder.
        Dim installFolder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))
        If args.Length > 0 AndAlso args(0) = "/register" Then
            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\WOW6432Node\Benchmark Sims\Falcon BMS 4.37")
                key.SetValue("baseDir", installFolder)
                key.SetValue("curTheater", "Korea")
                key.SetValue("curUpdate", "3")
                key.SetValue("curPatch", "0")
                key.SetValue("PilotCallsign", ZeroPadded("Viper", 12))
                key.SetValue("PilotName", ZeroPadded("Jane Doe", 20))
            End Using
            Console.WriteLine("Registered the stand-in simulator installed at " & installFolder)
        Else
            Console.WriteLine("Flight simulator stand-in: there is nothing to fly here.")
        End If
    End Sub

    Function ZeroPadded(text As String, length As Integer) As Byte()
        Dim bytes(length - 1) As Byte
        System.Text.Encoding.ASCII.GetBytes(text).CopyTo(bytes, 0)
        Return bytes
    End Function
End Module
