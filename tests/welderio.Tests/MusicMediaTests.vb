''' <summary>
''' csMusicMedia (csMusicMedia/src) through its public members, on the winmm.dll stand-in (stubs/winmm).
''' Every body runs through Tiche, which fails the test if the class shows a message box.
''' </summary>
Public Class MusicMediaTests
    ''' <summary>
    ''' Prehraj or the recording test's Finally deletes each of these temp files.
    ''' </summary>
    Private ReadOnly wav As String = Path.Combine(Path.GetTempPath(), "welderio_music_test.wav")
    Private ReadOnly mp3 As String = Path.Combine(Path.GetTempPath(), "welderio_music_test.mp3")
    ''' <summary>
    ''' The recording path contains spaces, so the save runs on such a path.
    ''' </summary>
    Private ReadOnly nahravka As String = Path.Combine(Path.GetTempPath(), "welderio music rec.wav")
    ''' <summary>
    ''' Shorthand for millisecond results from duration and position, which come back as strings.
    ''' </summary>
    Private ReadOnly ms As csMusicMedia.timeType = csMusicMedia.timeType.milliSeconds

    Private Sub Tiche(ByVal telo As Action)
        UI.Run(Sub() Assert.Empty(UI.Odpovidej(DialogResult.OK, telo)))
    End Sub

    ''' <summary>A silent PCM WAV file: 44-byte header and the data.</summary>
    Private Sub UdelejWav(ByVal soubor As String, ByVal vzorku As Integer, ByVal kanalu As Short, ByVal bitu As Short, ByVal milisekund As Integer)
        ' Block size per sample frame, then the data length. Multiplying before the integer
        ' division keeps fractions of a second. For example, 8000 Hz, mono, 16 bit and 2500 ms
        ' give blok 2 and data 8000*2*2500\1000 = 40000 bytes.
        Dim blok As Short = CShort(kanalu * bitu \ 8)
        Dim data As Integer = vzorku * blok * milisekund \ 1000
        Using w As New BinaryWriter(File.Create(soubor))
            ' Strings go in as char arrays so no length prefix is written. The RIFF size 36 + data
            ' is the file length less the 8 bytes of "RIFF" and the size field itself.
            w.Write("RIFF".ToCharArray) : w.Write(36 + data) : w.Write("WAVEfmt ".ToCharArray) : w.Write(16)
            ' The fmt chunk is 16 bytes: format 1, the channel count, then sample rate and bytes
            ' per second (rate * blok) as Integers, then block align and bits as Shorts. Together
            ' these make the 44-byte header.
            w.Write(CShort(1)) : w.Write(kanalu) : w.Write(vzorku) : w.Write(vzorku * blok) : w.Write(blok) : w.Write(bitu)
            ' The data bytes are all zero.
            w.Write("data".ToCharArray) : w.Write(data) : w.Write(New Byte(data - 1) {})
        End Using
    End Sub

    ''' <summary>
    ''' Loads the file into a new csMusicMedia and runs the body. Afterwards it closes the device
    ''' and then deletes the file, even when the body throws.
    ''' </summary>
    Private Sub Prehraj(ByVal soubor As String, ByVal telo As Action(Of csMusicMedia))
        Tiche(Sub()
                  Dim m As New csMusicMedia
                  Try
                      m.fileToLoadAndPlay = soubor
                      telo(m)
                  Finally
                      m.closeAudioDevice(False)
                      File.Delete(soubor)
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub Load_gives_the_duration_from_the_wav_header()
        UdelejWav(wav, 8000, 1, 16, 2500)
        Prehraj(wav, Sub(m)
                         ' 40000 bytes at 16000 bytes per second is 2.5 s, read back as "2500" ms
                         ' and as a time-span string.
                         Assert.Equal("2500", m.duration(ms))
                         Assert.Equal("00:00:02.5000000", m.duration(csMusicMedia.timeType.structuredWithMilliSeconds))
                         Assert.Equal("waveaudio", m.deviceType.Trim)
                         ' Loading the same file again under alias "song" with the WaveAudio
                         ' driver must give the same duration.
                         m.fileToLoadAndPlay("song", csMusicMedia.mciDeviceDriver.WaveAudio) = wav
                         Assert.Equal("2500", m.duration(ms))
                     End Sub)
    End Sub

    <Fact>
    Public Sub Position_advances_while_playing_and_holds_when_paused()
        ' A 5-second file is used, so it is still playing when the positions are read about 600 ms
        ' in.
        UdelejWav(wav, 8000, 1, 8, 5000)
        Prehraj(wav, Sub(m)
                         m.playMusic()
                         Threading.Thread.Sleep(300)
                         Dim p1 = CInt(m.position(ms, csMusicMedia.positionType.normal))
                         Threading.Thread.Sleep(300)
                         Dim p2 = CInt(m.position(ms, csMusicMedia.positionType.normal))
                         Assert.True(m.mediaIsPlaying)
                         ' The ranges leave room for timing. After 300 ms the position must be
                         ' between 250 and 1000, and it must advance as much again in the next 300
                         ' ms.
                         Assert.InRange(p1, 250, 1000)
                         Assert.InRange(p2 - p1, 250, 1000)
                         m.pausePlay()
                         ' p3 is read right after pausing, and 200 ms later the position must not
                         ' have moved.
                         Dim p3 = CInt(m.position(ms, csMusicMedia.positionType.normal))
                         Threading.Thread.Sleep(200)
                         Assert.Equal("paused", m.mediaPlayStatus)
                         Assert.Equal(p3, CInt(m.position(ms, csMusicMedia.positionType.normal)))
                     End Sub)
    End Sub

    <Fact>
    Public Sub Volume_set_is_the_volume_read()
        UdelejWav(wav, 8000, 1, 8, 1000)
        Prehraj(wav, Sub(m)
                         ' A fresh device reads 1000. Setting the left channel to 100 leaves the
                         ' right one at the 250 set for both.
                         Assert.Equal(1000, m.volume)
                         m.volume = 250
                         Assert.Equal(250, m.volume)
                         m.volume(csMusicMedia.volumeChannel.left) = 100
                         Assert.Equal(100, m.volume(csMusicMedia.volumeChannel.left))
                         Assert.Equal(250, m.volume(csMusicMedia.volumeChannel.right))
                     End Sub)
    End Sub

    <Fact>
    Public Sub Recording_saves_a_wav_of_the_recorded_length()
        Tiche(Sub()
                  Dim m As New csMusicMedia
                  Try
                      ' The header asserts show that these options record 16-bit mono at 11025 Hz,
                      ' which is 22050 bytes per second.
                      m.recordingStart(csMusicMedia.recBitsPerSample.high, csMusicMedia.recChannels.mono, csMusicMedia.recSamplesPerSec.low)
                      Threading.Thread.Sleep(500)
                      m.recordingStop()
                      ' The recording's length is read through alias "rec1".
                      Dim delka = CInt(m.duration(ms, "rec1"))
                      Assert.InRange(delka, 480, 1500)
                      m.recordingFileAndPAth = nahravka
                      m.recordingSave()
                      Dim b = File.ReadAllBytes(nahravka)
                      Assert.Equal("RIFFWAVEfmt data", Text.Encoding.ASCII.GetString(b, 0, 4) & Text.Encoding.ASCII.GetString(b, 8, 8) & Text.Encoding.ASCII.GetString(b, 36, 4))
                      ' The RIFF size field equals the file length less 8, and the data size
                      ' equals the length less the 44-byte header.
                      Assert.Equal(b.Length - 8, BitConverter.ToInt32(b, 4))
                      Assert.Equal(1, BitConverter.ToInt16(b, 22))         ' channels
                      Assert.Equal(11025, BitConverter.ToInt32(b, 24))     ' samples per second
                      Assert.Equal(22050, BitConverter.ToInt32(b, 28))     ' bytes per second
                      Assert.Equal(16, BitConverter.ToInt16(b, 34))        ' bits per sample
                      Dim data = BitConverter.ToInt32(b, 40)
                      Assert.Equal(b.Length - 44, data)
                      ' The data bytes at 22050 per second must match the measured length within 1
                      ' ms; for example, 500 ms is 11025 bytes.
                      Assert.InRange(data * 1000.0 / 22050 - delka, -1, 1)
                  Finally
                      m.recordingCloseRec()
                      File.Delete(nahravka)
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub Mp3_duration_comes_from_its_frames_and_the_id3_tag_is_read()
        ' 192 MPEG-1 layer III frames (32 kbit/s, 44.1 kHz, mono, 104 bytes, 1152 samples each), then an ID3 v1.1 tag.
        Dim pole = Function(s As String, n As Integer) Text.Encoding.GetEncoding(28591).GetBytes(s.PadRight(n, Chr(0)))
        Using w As New BinaryWriter(File.Create(mp3))
            For i As Integer = 1 To 192
                ' Each 104-byte frame is 4 header bytes and 100 zero bytes.
                w.Write(New Byte() {&HFF, &HFB, &H10, &HC0}) : w.Write(New Byte(99) {})
            Next
            ' The tag is 3 + 30 + 30 + 30 + 4 + 28 bytes, then a zero, the track 7 and a genre
            ' byte. That makes the 128-byte tag at the end of the file.
            w.Write(pole("TAG", 3)) : w.Write(pole("Thermal", 30)) : w.Write(pole("Glider Bänd", 30)) : w.Write(pole("Contest", 30))
            w.Write(pole("2024", 4)) : w.Write(pole("final round", 28)) : w.Write(New Byte() {0, 7, 13})
        End Using
        Prehraj(mp3, Sub(m)
                         ' 192 * 1152 samples at 44100 Hz is 5015.51 ms, which rounds to "5016".
                         Assert.Equal(CStr(Math.Round(192 * 1152 * 1000 / 44100)), m.duration(ms))
                         Assert.Equal(32, m.mp3Bitrate(csMusicMedia.bitrateType.kBits))
                         Dim tag As New csMusicMedia.ID3v1Tag
                         m.extractID3tag(mp3, csMusicMedia.ID3Version.tagVersion11, tag)
                         Assert.True(tag.xIsTagPresent)
                         Assert.Equal("Thermal", tag.song.TrimEnd(Chr(0)))
                         Assert.Equal("Glider Bänd", tag.artist.TrimEnd(Chr(0)))
                         Assert.Equal("Contest", tag.album.TrimEnd(Chr(0)))
                         Assert.Equal("2024", tag.year)
                         Assert.Equal("final round", tag.comment.TrimEnd(Chr(0)))
                         Assert.Equal(7, tag.trackNumberForVersion11)
                         Assert.Equal("Pop", tag.genre)
                         ' Opening with FileShare.None throws if another handle to the file is
                         ' still open. So this checks that loading and tag reading left the file
                         ' unlocked.
                         Using New FileStream(mp3, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                         End Using
                     End Sub)
    End Sub
End Class
