' Stand-in for the Toub.Sound.Midi library, which no registry serves: only the members that
' Form1.check calls. The reading of the file is handed on to the package NAudio.Midi.

Public Class MidiSequence

    Private tracks As New List(Of MidiTrack)

    ' Reads a MIDI file; a file that is not MIDI throws.
    Public Shared Function Import(ByVal path As String) As MidiSequence
        Dim file As New NAudio.Midi.MidiFile(path, False)
        Dim sequence As New MidiSequence
        Dim t As Integer
        For t = 0 To file.Tracks - 1
            Dim track As New MidiTrack
            For Each e As NAudio.Midi.MidiEvent In file.Events(t)
                Dim text As NAudio.Midi.TextEvent = TryCast(e, NAudio.Midi.TextEvent)
                If text IsNot Nothing AndAlso text.MetaEventType = NAudio.Midi.MetaEventType.Marker Then
                    track.Events.Add(New Marker(text.Text))
                Else
                    track.Events.Add(New MidiEvent)
                End If
            Next
            sequence.tracks.Add(track)
        Next
        Return sequence
    End Function

    Public Function GetTracks() As MidiTrack()
        Return tracks.ToArray()
    End Function

End Class

Public Class MidiTrack

    Public ReadOnly Events As New List(Of MidiEvent)

End Class

Public Class MidiEvent
End Class

' A marker meta event (type 06).
Public Class Marker
    Inherits MidiEvent

    Public ReadOnly Text As String

    Public Sub New(ByVal text As String)
        Me.Text = text
    End Sub

End Class
