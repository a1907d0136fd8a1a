' Stand-in for the OmniRig CAT engine, a COM server program that talks to the radios and that
' this machine cannot have. Written from Form1's calls only. The rigs come from a text file
' (path in OMNIRIG_RIGS, else rigs.txt in the working folder), one line a rig:
' <rig number> <rig type> <TX frequency in Hz>. The file is read at start and once a second.
Namespace OmniRig

    <Runtime.InteropServices.ProgId("OmniRig.OmniRigX")>
    Public Class OmniRigX
        Public Event StatusChange(ByVal RigNumber As Integer)
        Public Event ParamsChange(ByVal RigNumber As Integer, ByVal Params As Integer)

        Public ReadOnly Property InterfaceVersion As Integer = &H101
        Public ReadOnly Property Rig1 As New RigX
        Public ReadOnly Property Rig2 As New RigX

        Private ReadOnly RigsFile As String = If(Environment.GetEnvironmentVariable("OMNIRIG_RIGS"), "rigs.txt")
        Private ReadOnly Poll As Threading.Timer
        Private Shown As Boolean

        Public Sub New()
            ReadRigs()
            ' Like the real engine, events come from another thread.
            Poll = New Threading.Timer(AddressOf PollRigs, Nothing, 1000, Threading.Timeout.Infinite)
        End Sub

        ''' <summary>Stands in for the engine's setup window: says where the rigs are set.</summary>
        Public Property DialogVisible As Boolean
            Get
                Return Shown
            End Get
            Set(value As Boolean)
                Shown = value
                If value Then Console.WriteLine("OmniRig stand-in: rigs are set in " & IO.Path.GetFullPath(RigsFile))
            End Set
        End Property

        Private Sub PollRigs(state As Object)
            ReadRigs()
            Poll.Change(1000, Threading.Timeout.Infinite)
        End Sub

        Private Sub ReadRigs()
            Dim lines As String() = {}
            Try
                If IO.File.Exists(RigsFile) Then lines = IO.File.ReadAllLines(RigsFile)
            Catch ex As IO.IOException
                Exit Sub ' the file is being written: read it on the next tick
            End Try
            For number = 1 To 2
                Dim rig As RigX = If(number = 1, Rig1, Rig2)
                Dim type = "", frequency = 0, status = "Not configured"
                For Each line In lines
                    Dim parts = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    If parts.Length = 3 AndAlso parts(0) = CStr(number) AndAlso Integer.TryParse(parts(2), frequency) Then
                        type = parts(1)
                        status = "On-line"
                    End If
                Next
                Dim paramsChanged = type <> rig.Type OrElse frequency <> rig.Frequency
                Dim statusChanged = status <> rig.Status
                rig.Type = type
                rig.Frequency = frequency
                rig.Status = status
                Try
                    If paramsChanged Then RaiseEvent ParamsChange(number, 0)
                    If statusChanged Then RaiseEvent StatusChange(number)
                Catch ex As Exception
                    ' A COM client's failed event call comes back to the engine as an error code.
                End Try
            Next
        End Sub
    End Class

    Public Class RigX
        Friend Type As String = ""
        Friend Frequency As Integer
        Friend Status As String = "Not configured"

        Public ReadOnly Property RigType As String
            Get
                Return Type
            End Get
        End Property

        Public ReadOnly Property StatusStr As String
            Get
                Return Status
            End Get
        End Property

        Public Function GetTxFrequency() As Integer
            Return Frequency
        End Function
    End Class

End Namespace
