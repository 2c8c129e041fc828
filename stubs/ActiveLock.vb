' Stand-in for the ActiveLock trial and licence control (Axactivelock1884), a licence service that
' is not to be had here. Its trial counters are real: they are kept between runs in a small file
' under the user's local application data, read when a counter is first asked for, and counted
' once a run. It never registers anything: every registration is refused and it answers not
' registered.
Imports System.ComponentModel
Imports System.IO

Namespace Global.Axactivelock1884

    Public Class __ActiveLock_RegistrationEvent
        Public wasSuccessful As Boolean
    End Class

    Public Class AxActiveLock
        Inherits System.Windows.Forms.Control
        Implements ISupportInitialize

        Public Event Registration(ByVal sender As Object, ByVal e As __ActiveLock_RegistrationEvent)

        Public OcxState As System.Windows.Forms.AxHost.State

        ' first start, starts counted, previous start: one run's reading, shared by every control
        Private Shared trial As Tuple(Of Date, Integer, Date)

        Private Shared Function Counters() As Tuple(Of Date, Integer, Date)
            If trial Is Nothing Then
                Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ShoeShopPOSproject")
                Dim file = Path.Combine(dir, "trial.txt")
                Dim first = Now, count = 0, last = Now
                If IO.File.Exists(file) Then
                    Dim parts = IO.File.ReadAllText(file).Split("|"c)
                    first = Date.FromBinary(CLng(parts(0)))
                    count = CInt(parts(1))
                    last = Date.FromBinary(CLng(parts(2)))
                End If
                trial = Tuple.Create(first, count + 1, last)
                Directory.CreateDirectory(dir)
                IO.File.WriteAllText(file, first.ToBinary() & "|" & (count + 1) & "|" & Now.ToBinary())
            End If
            Return trial
        End Function

        ''' <summary>How many times the program has started, this run included.</summary>
        Public ReadOnly Property Counter() As Integer
            Get
                Return Counters().Item2
            End Get
        End Property

        ''' <summary>Whole days since the first start.</summary>
        Public ReadOnly Property UsedDays() As Integer
            Get
                Return CInt(Math.Floor((Now - Counters().Item1).TotalDays))
            End Get
        End Property

        ''' <summary>The previous start's time (this start's on the first run).</summary>
        Public ReadOnly Property LastRunDate() As Date
            Get
                Return Counters().Item3
            End Get
        End Property

        Public ReadOnly Property RegisteredUser() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Refuses every key: the Registration event reports wasSuccessful False.</summary>
        Public Sub Register(ByVal key As String)
            RaiseEvent Registration(Me, New __ActiveLock_RegistrationEvent With {.wasSuccessful = False})
        End Sub

        ''' <summary>Nothing is ever registered, so there is nothing to remove: answers False.</summary>
        Public Function UnRegister() As Boolean
            Return False
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
