' Starts the stand-in for a drive (DriveServer.vb) from the command line:
'   mono stubs/Device/bin/Debug/net48/Device.exe stubs/Device/mv.txt 5020 [SERIALPORT]
' The register files beside this one hold one device type each (mv, mx2, mx3, sg, sync).
Imports System.Threading

Namespace Global.StandIn

    Module Program

        Function Main(args As String()) As Integer
            If args.Length < 2 Then
                Console.Error.WriteLine("usage: Device.exe REGISTERFILE TCPPORT [SERIALPORT]")
                Return 2
            End If
            Dim drive As New DriveServer()
            drive.Load(args(0))
            drive.Start(Integer.Parse(args(1)))
            Console.WriteLine("Modbus TCP on 127.0.0.1:" & drive.Port)
            If args.Length > 2 Then
                drive.StartSerial(args(2))
                Console.WriteLine("Modbus RTU on " & args(2))
            End If
            Thread.Sleep(Timeout.Infinite)
            Return 0
        End Function

    End Module

End Namespace
