' Stand-in for the four-channel USB relay board, a device that this machine does not have.
' Written from Form1's calls only: it keeps the four channels' states and prints each switch.
Namespace USB

    Public Module RelayManager
        Private ReadOnly Opened(4) As Boolean

        Public Sub Init()
            Console.WriteLine("relay board stand-in: initialised")
        End Sub

        Public Sub OpenDevice()
            Array.Clear(Opened, 0, Opened.Length)
            Console.WriteLine("relay board stand-in: device opened, channels 1-4 closed")
        End Sub

        Public Sub OpenChannel(ByVal channel As Integer)
            Opened(channel) = True
            Console.WriteLine("relay " & channel & " open")
        End Sub

        Public Sub CloseChannel(ByVal channel As Integer)
            Opened(channel) = False
            Console.WriteLine("relay " & channel & " closed")
        End Sub

        Public Function ChannelOpened(ByVal channel As Integer) As Boolean
            Return Opened(channel)
        End Function
    End Module

End Namespace
