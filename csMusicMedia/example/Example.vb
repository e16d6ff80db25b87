''' <summary>
''' Example for csMusicMedia: runs its jobs on the files given and prints what the class reports.
''' Usage: csMusicMediaExample.exe SONG.wav SONG.mp3 RECORDING.wav
''' (SONG.mp3 with an ID3 v1.1 tag or none; RECORDING.wav is written.) Off Windows it runs on the winmm.dll
''' stand-in from stubs/winmm, which the build puts beside the program as libwinmm.so.
''' </summary>
Module Example

    Sub Main(ByVal args As String())
        ' All three paths are used in turn: args(0) for WAV playback, args(1) for the MP3 and its
        ' tag, and args(2) as the recording target. With fewer than three, the program prints the
        ' usage line and exits with code 1.
        If args.Length < 3 Then
            Console.WriteLine("usage: csMusicMediaExample.exe SONG.wav SONG.mp3 RECORDING.wav")
            Environment.Exit(1)
        End If
        ' One instance serves every job below. Each assignment to fileToLoadAndPlay changes the
        ' file that the later calls report on.
        Dim m As New csMusicMedia
        Dim ms = csMusicMedia.timeType.milliSeconds

        m.fileToLoadAndPlay = args(0)
        Console.WriteLine("WAV {0}: {1}, {2} Hz, {3} channels, {4} bit", m.getSelectedFilenameNoPath, m.deviceType.Trim,
            m.waveOnlyPlaybackData(csMusicMedia.waveOnlyStatistics.samplesPerSecond),
            m.waveOnlyPlaybackData(csMusicMedia.waveOnlyStatistics.channels),
            m.waveOnlyPlaybackData(csMusicMedia.waveOnlyStatistics.bitsPerSample))
        Console.WriteLine("duration: {0} ms ({1})", m.duration(ms), m.duration(csMusicMedia.timeType.structuredWithMilliSeconds))
        m.playMusic()
        ' Three samples taken 400 ms apart show the position advancing while playback runs.
        For i As Integer = 1 To 3
            Threading.Thread.Sleep(400)
            Console.WriteLine("position: {0} ms, {1}", m.position(ms, csMusicMedia.positionType.normal), m.mediaPlayStatus)
        Next
        Console.WriteLine("volume: {0}", m.volume)
        m.volume = 400
        Console.WriteLine("volume set to 400: {0}", m.volume)
        m.stopPlay()
        Console.WriteLine("after stop: {0}", m.mediaPlayStatus)

        m.fileToLoadAndPlay = args(1)
        Console.WriteLine("MP3 {0}: {1}, duration {2} ms, {3} kbit/s", m.getSelectedFilenameNoPath, m.deviceType.Trim,
            m.duration(ms), m.mp3Bitrate(csMusicMedia.bitrateType.kBits))
        Dim tag As New csMusicMedia.ID3v1Tag
        m.extractID3tag(args(1), csMusicMedia.ID3Version.tagVersion11, tag)
        ' Tag fields may be Nothing or padded with NUL and space characters. t turns Nothing into
        ' an empty string and trims both kinds of padding before printing.
        Dim t = Function(s As String) If(s, "").Trim(Chr(0), " "c)
        Console.WriteLine("ID3 tag: song ""{0}"", artist ""{1}"", album ""{2}"", year {3}, comment ""{4}"", track {5}, genre {6}",
            t(tag.song), t(tag.artist), t(tag.album), tag.year, t(tag.comment), tag.trackNumberForVersion11, tag.genre)

        ' The recording runs for about one second. Its length is then read under the alias "rec1",
        ' before the file is saved to args(2) and the recording closed.
        m.recordingStart(csMusicMedia.recBitsPerSample.high, csMusicMedia.recChannels.mono, csMusicMedia.recSamplesPerSec.normal)
        Threading.Thread.Sleep(1000)
        m.recordingStop()
        Console.WriteLine("recorded: {0} ms, {1}", m.duration(ms, "rec1"), m.recordingGetMode.Trim)
        m.recordingFileAndPAth = args(2)
        m.recordingSave()
        m.recordingCloseRec()
        ' The saved file is loaded back as an ordinary playback file, so its header values can be
        ' printed next to the file size.
        m.fileToLoadAndPlay = args(2)
        Console.WriteLine("saved {0}: {1} bytes, read back as a WAV of {2} ms, {3} Hz, {4} channel, {5} bit", args(2),
            New IO.FileInfo(args(2)).Length, m.duration(ms),
            m.waveOnlyPlaybackData(csMusicMedia.waveOnlyStatistics.samplesPerSecond),
            m.waveOnlyPlaybackData(csMusicMedia.waveOnlyStatistics.channels),
            m.waveOnlyPlaybackData(csMusicMedia.waveOnlyStatistics.bitsPerSample))
        m.closeAudioDevice(True)
    End Sub

End Module
