' Stand-in for TG.Sound.OggPlayManager, the Ogg Vorbis player of frmSollaNo.PlaySound, which cannot
' be had. It decodes the file for real with NVorbis on a background thread and hands the samples
' to a stand-in sound device that drops them, so there is no audible output.

Namespace Global.TG.Sound

    Public Class OggPlayManager

        ''' <summary>Decode buffer size in samples per channel.</summary>
        Public Enum SampleSize
            Small = 2048
            Medium = 4096
            Large = 8192
        End Enum

        Private ReadOnly m_SampleSize As SampleSize

        ''' <param name="Owner">Accepted for the callers; the stand-in does not use it.</param>
        ''' <param name="Flag">Accepted for the callers; the stand-in does not use it.</param>
        Public Sub New(ByVal Owner As Control, ByVal Flag As Boolean, ByVal BufferSize As SampleSize)
            m_SampleSize = BufferSize
        End Sub

        ''' <summary>Starts decoding FileName on a background thread and returns at once.</summary>
        Public Sub PlayOggFile(ByVal FileName As String, ByVal PlayId As Integer)
            Dim t As New System.Threading.Thread(Sub() Play(FileName))
            t.IsBackground = True
            t.Name = "OggPlay" & PlayId.ToString
            t.Start()
        End Sub

        Private Sub Play(ByVal FileName As String)
            Try
                Using rdr As New NVorbis.VorbisReader(FileName)
                    Dim Device As New NullSoundDevice(rdr.SampleRate, rdr.Channels)
                    Dim Buffer(CInt(m_SampleSize) * rdr.Channels - 1) As Single
                    Dim Count As Integer = rdr.ReadSamples(Buffer, 0, Buffer.Length)
                    While Count > 0
                        Device.Write(Buffer, Count)
                        Count = rdr.ReadSamples(Buffer, 0, Buffer.Length)
                    End While
                End Using
            Catch ex As Exception
                ' A missing or bad file plays nothing.
                Debug.WriteLine("OggPlayManager: " & ex.Message)
            End Try
        End Sub

        ''' <summary>Stand-in sound device: takes the samples and drops them.</summary>
        Private Class NullSoundDevice
            Public Sub New(ByVal SampleRate As Integer, ByVal Channels As Integer)
            End Sub

            Public Sub Write(ByVal Samples() As Single, ByVal Count As Integer)
            End Sub
        End Class

    End Class

End Namespace
