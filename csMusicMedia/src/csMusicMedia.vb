Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Windows.Forms


''' <summary>
''' csMusicMedia is another Visual Basic tool to help your programming productivity.  This is a class
''' written in VB.NET as a set of wrapper methods to interact with MP3, WMA and Wave Audio using the MCI 
''' (Media Control Interface).  Intended for managed code, this class is not COM friendly, but
''' your VB.NET projects should be.  
''' This class will perform the following functionality on MP3, WMA and Wave Audio media:
''' <list type="bullet">
'''   <item>Load and play media files</item>
'''   <item>Read or adjust media playback speed, position and volume</item>
'''   <item>Mute Output or Recording Devices for either left or right channels</item>
'''   <item>Record to a sound device</item>
'''   <item>Save a recording to disk</item>
'''   <item>Extract the version 1.0 or 1.1 ID3 tag information from an audio file</item>
''' </list>
''' This class diligently trys to leave user error-handling to end-user (you).  However, if the end 
''' user (you or someone else) tries to perform an illogical action, an appropriate message will be 
''' presented to inform you of the action.  
''' <list type="table">
'''   <listheader>
'''     <term>.MP3 file format claims</term>
'''   </listheader>
'''   <item>
'''     MPEG-Layer 3 files tend to be smaller than Wave Audio files (.WAV) and WMA files 
'''     by a factor of 15% depending on the bitrate (kbits per second).  MP3 typically uses
'''     a compression method called MPEG-Layer 3 to effectively discard CD-quality digital audio
'''     out of your music into a smaller digital data format by an average factor of 500%!
'''     If your high-end music doesn't sound as good, you are using a lower bitrate and after listening
'''     to your MP3s you might be tempted to increase the bitrate when saving the file later.  But
'''     WAIT!  Don't do this because increasing the bitrate will not enhance the sound fidelity of
'''     your song!  It will instead increase the size of your file.
'''     <para>
'''     To enhance the sound quality of your MP3 songs, you will probably want a better sound card.
'''     You will want three or more channel audio Digital to Analog Converters, powered speakers rated
'''     at least at 15 watts (preferably 45 watts or more) and if listening to music at low decibel 
'''     levels, a sub-woofer (bass) speaker. <i>Note: Skimping out on a good pair of speakers is like
'''     buying a Rolls Royce, but then placing the Corvette obstruction tires on it.</i>
'''     </para>
'''   </item>
''' </list>
''' <list type="table">
'''   <listheader>
'''     <term>ID3 Tag for MP3 <i>(my understanding of it)</i> </term>
'''   </listheader>
'''   <item>
'''     Basically, the ID3 tag seems to be a tag placed at the end of an MP3 file in ASCII text format
'''     whose purpose is to tag text describing the song and video in the file.  You can examine it 
'''     using a command/DOS window by typing "TYPE your.mp3 > yourID3.txt" to get its contents written 
'''     to a text file or "TYPE your.mp3 | more" to get it to page across the window with one screen 
'''     full at a time.  It seems to be always 128 bytes in length.
'''   </item>
''' </list>
''' <list type="table">
'''   <listheader>
'''     <term>ID3 Tag Ver-1.0 (128 bytes in length) contains the following: </term>
'''   </listheader>
'''   <item><term>3-letter tag </term><description>"TAG" should always be the 3 first letters.</description></item>
'''   <item><term>Song Name </term><description>Generally defaults to the first 30 characters of
'''     your song title.  Ex: from direct mode, type "dir c:\Test\Tape.*.mp3" or from a music booth,
'''     type "playlist". 
'''   </description></item>
'''   <item><term>Artist Name </term><description>Generally defaults to the first 30 characters of
'''     a combined Artist and Band Name or title. Ex: from a music booth, type "browse", "artist",
'''     "Artist name or title".  This seems to not be so important and many places don't fill it
'''     in at all.
'''   </description></item>
'''   <item><term>Album Name </term><description>Generally represents a collection of songs and the
'''   related artist that wishes to lump the media together in a collection.  I don't understand the
'''   greater significance of this item, because most places don't fill it in.  
'''   </description></item>
'''   <item><term>Year of Production </term><description>This is not always factual.  It may or may
'''     not be the factual year of production.  
'''   </description></item>
'''   <item><term>Comment </term><description>You can place a word association here of your personal
'''     choice, unrelated to your actual title or song name.  Ex: Reggae 2003, Foreign-repetoire #4.  
'''   </description></item>
'''   <item><term>Bit 126 </term><description>This is a sub-category of the comment.  When its value
'''     is zero, some MP3 players read the next two bytes as an indicator as to which track the
'''     music is within an album.  However, the meaning and convention of Bit 126 is not standardized.
'''     It is useless to place a track number here, unless you know what MP3 player your end customer
'''     is using and if human beings will read the MP3 header directly in the 126th bit (three characters
'''     unless it is an integer??) to which only the manufacturer, invisible to you, will know.
'''   </description></item>
'''   <item><term>Byte 127 </term><description>This byte contains an integer which represents one of
'''     the standardized genre's for music such as Blues, Jazz and Country Western.  These do not
'''     seem to be operationally useful to direct entry programs but only other elaborate music booth
'''     software.
'''   </description></item>
''' </list>
''' <list type="table">
'''   <listheader>
'''     <term>ID3 Tag Ver-1.1 (128 bytes in length) contains Version 1.0 info plus:</term>
'''   </listheader>
'''   <item><term>Comment </term><description>The comment field in version 1.1 is smaller by 2 bytes.
'''      The first of the last two bytes is the isovalue 0 (not the ASCII character "0", as in data
'''      and program convention of this class, it is the pad character with an integer value 0f 0 ),
'''      and the second of the last two bytes is a default integer of 0, unless a track number is
'''      inserted into the comment as described in this chart above for version 1.0.  Insertion of a 
'''      number in Bit 126 of version 1.1 is useless unless you know that the end-user's MP3 player
'''      reads a track number from column 126 and column/byte 127 is a zero(0).
'''   </description></item>
''' </list>
''' </summary>
<System.Reflection.DefaultMember("duration")> _
Public Class csMusicMedia

    ''' <summary>
    ''' Every MCI call in this class ignores the integer that mciSendString returns, so a rejected
    ''' command leaves no trace. Only the getters that parse a reply notice a failure. Replies are
    ''' read only where a 128-character buffer is passed with length 128. Calls that pass Nothing
    ''' send length 0 and no callback window. Aliases are pasted into the command text unquoted, so
    ''' each must be a single word. _selectedFileToPlay holds the path as given; _fileToPlay holds
    ''' it wrapped in double quotes for MCI.
    ''' </summary>
    Private _selectedFileToPlay As String
    Private _fileToPlay As String = Nothing
    Private _playSpeed As Integer = 0
    Private _muteOutput As Boolean = False
    Private _muteLeft As Boolean = False
    Private _muteRight As Boolean = False
    Private _recordingFileAndPath As String

    Public Enum ID3Version
        tagVersion10
        tagVersion11
    End Enum


    ''' <summary>
    ''' ID3Tag is a structure definition.  The Music Media Library will use its own variables.  When 
    ''' you call upon the method extractID3tag( ...) in this Media Library, it will check
    ''' an audio file for an ID3 Tag and fill this structure with the data it finds.
    ''' </summary>
    Public Structure ID3v1Tag
        ''' <summary>
        ''' The string fields hold the fixed-width text from the tag as read. The x fields describe
        ''' the file and are filled by extractID3tag, not read from the tag.
        ''' </summary>
        Public tag As String
        Public song As String
        Public artist As String
        Public album As String
        Public year As String
        Public comment As String
        Public trackNumberForVersion11 As Integer
        Public genre As String
        Public xIsTagPresent As Boolean
        Public xFileSize As Long
        Public xTagLocation As Long
    End Structure


    ''' <summary>
    ''' This can be returned for a bitrate in either bits or kilobits(1000s of bits)
    ''' </summary>
    Public Enum bitrateType
        ''' <summary>
        ''' mp3Bitrate matches 1 and 2 directly.
        ''' </summary>
        bits = 1
        kBits
    End Enum

    ''' <summary>
    ''' The standardized ID3 genres, as stored in the last byte of the tag.
    ''' </summary>
    Public Enum genre
        ''' <summary>
        ''' The numbers are the genre byte values and must stay 0 to 147 with no gaps. extractID3tag
        ''' converts the byte straight into this enum and treats anything above 147 as no genre.
        ''' </summary>
        Blues = 0
        ClassicRock = 1
        Country = 2
        Dance = 3
        Disco = 4
        Funk = 5
        Grunge = 6
        HipHop = 7
        Jazz = 8
        Metal = 9
        NewAge = 10
        Oldies = 11
        Other = 12
        Pop = 13
        RythmAndBlues = 14
        Rap = 15
        Reggae = 16
        Rock = 17
        Techno = 18
        Industrial = 19
        Alternative = 20
        Ska = 21
        DeathMetal = 22
        Pranks = 23
        Soundtrack = 24
        EuroTechno = 25
        Ambient = 26
        TripHop = 27
        Vocal = 28
        JazzAndFunk = 29
        Fusion = 30
        Trance = 31
        Classical = 32
        Instrumental = 33
        Acid = 34
        House = 35
        Game = 36
        SoundClip = 37
        Gospel = 38
        Noise = 39
        AltRock = 40
        Bass = 41
        Soul = 42
        Punk = 43
        Space = 44
        Meditative = 45
        InstrumentalPop = 46
        InstrumentalRock = 47
        Ethnic = 48
        Gothic = 49
        Darkwave = 50
        TechnoIndustrial = 51
        Electronic = 52
        PopFolk = 53
        Eurodance = 54
        Dream = 55
        SouthernRock = 56
        Comedy = 57
        Cult = 58
        Gangsta = 59
        Top40 = 60
        ChristianRap = 61
        PopFunk = 62
        Jungle = 63
        NativeAmerican = 64
        Cabaret = 65
        NewWave = 66
        Psychedelic = 67
        Rave = 68
        Showtunes = 69
        Trailer = 70
        LoFi = 71
        Tribal = 72
        AcidPunk = 73
        AcidJazz = 74
        Polka = 75
        Retro = 76
        Musical = 77
        RockAndRoll = 78
        HardRock = 79
        Folk = 80
        FolkRock = 81
        NationalFolk = 82
        Swing = 83
        FastFusion = 84
        Bebob = 85
        Latin = 86
        Revival = 87
        Celtic = 88
        Bluegrass = 89
        Avantgarde = 90
        GothicRock = 91
        ProgressiveRock = 92
        PsychedelicRock = 93
        SymphonicRock = 94
        SlowRock = 95
        BigBand = 96
        Chorus = 97
        EasyListening = 98
        Acoustic = 99
        Humour = 100
        Speech = 101
        Chanson = 102
        Opera = 103
        Chambermusic = 104
        Sonata = 105
        Symphony = 106
        BootyBass = 107
        Primus = 108
        PornGroove = 109
        Satire = 110
        SlowJam = 111
        Club = 112
        Tango = 113
        Samba = 114
        Folklore = 115
        Ballad = 116
        PowerBallad = 117
        RhythmicSoul = 118
        Freestyle = 119
        Duet = 120
        PunkRock = 121
        DrumSolo = 122
        Acappella = 123
        EuroHouse = 124
        DanceHall = 125
        Goa = 126
        DrumAndBass = 127
        ClubHouse = 128
        Hardcore = 129
        Terror = 130
        Indie = 131
        BritPop = 132
        Negerpunk = 133
        PolskPunk = 134
        Beat = 135
        ChristianGangstaRap = 136
        HeavyMetal = 137
        BlackMetal = 138
        Crossover = 139
        ContemporaryChristian = 140
        ChristianRock = 141
        Merengue = 142
        Salsa = 143
        ThrashMetal = 144
        Anime = 145
        JPop = 146
        Synthpop = 147
    End Enum

    ''' <summary>
    ''' Describes what MCI device driver your music is playing on .. you can assign your own - see
    ''' properties: fileToLoadAndPlay, setDeviceDriver or playMusic.
    ''' </summary>
    Public Enum mciDeviceDriver
        ''' <summary>
        ''' This option is used for callbacks to stipulate your own MCI driver name.
        ''' </summary>
        Custom
        DefaultDevice
        ''' <summary>
        ''' These four members are sent by name as the MCI device type, so renaming one changes the
        ''' open command.
        ''' </summary>
        MidiSequencer
        MPEGVideo
        MPEGVideo2
        WaveAudio

    End Enum

    ''' <summary>
    ''' Defines the kinds of time format
    ''' </summary>
    Public Enum positionType
        ''' <summary>
        ''' Normal is the default and represents the position of where MCI playback is within your media
        ''' </summary>
        normal = 1
        ''' <summary>
        ''' Any value other than normal is treated as time remaining.
        ''' </summary>
        timeRemaining
    End Enum

    ''' <summary>
    ''' The value is the bit count itself and is divided by 8 to get the block alignment.
    ''' </summary>
    Public Enum recBitsPerSample
        normal = 8
        high = 16
    End Enum

    Public Enum recChannels
        mono = 1
        stereo = 2
    End Enum

    ''' <summary>
    ''' Samples per second, sent to MCI as the number shown.
    ''' </summary>
    Public Enum recSamplesPerSec
        low = 11025
        normal = 22050
        high = 44100
        highest = 48000
    End Enum

    Public Structure recordingParameters
        Public bitsPerSample As Integer
        ''' <summary>
        ''' recordingStart recomputes alignment from bitsPerSample and channels and does not read
        ''' this field.
        ''' </summary>
        Public blockAlign As Integer '(bytesPerSample * channels)
        Public bytesPerSec As Integer ' (samplesPerSec * blockAlign)
        Public channels As Integer
        Public samplesPerSec As Integer
    End Structure

    ''' <summary>
    ''' Represent, milliseconds, seconds, structured format: hh:mm:ss:ms or structured format: hh:mm:ss.
    ''' </summary>
    Public Enum timeType
        ''' <summary>
        ''' duration and position match these by number 1 to 4, so renumbering changes their output.
        ''' </summary>
        milliSeconds = 1
        seconds
        structured
        structuredWithMilliSeconds
    End Enum

    ''' <summary>
    ''' Used to manipulate your playing gear as left, right or both sets of speakers.
    ''' </summary>
    Public Enum volumeChannel
        ''' <summary>
        ''' volume and muteSoundOutput match these by number: 1 left, 2 right, 3 both.
        ''' </summary>
        left = 1
        right
        both
    End Enum

    ''' <summary>
    ''' only dealing with .wav media in general.
    ''' </summary>
    Public Enum waveOnlyStatistics
        ''' <summary>
        ''' waveOnlyPlaybackData matches these by number 1 to 7.
        ''' </summary>
        bitsPerSample = 1
        blockAlignment
        bytesPerSecond
        channels
        lengthInBytes
        positionInBytes
        samplesPerSecond
    End Enum

#Region "mci API Definition"
    ' =========================================================================================
    '   API Declarations, Note this is the function we will use to play all media  
    ' =========================================================================================
    Private Declare Function mciSendStringNative Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    ' Mono's marshalling of the reply buffer fails on Nothing, so an empty buffer is passed instead.
    Private Function mciSendString(ByVal lpstrCommand As String, ByRef lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
        If lpstrReturnString Is Nothing Then lpstrReturnString = ""
        Return mciSendStringNative(lpstrCommand, lpstrReturnString, uReturnLength, hwndCallback)
    End Function
#End Region


    Public Sub New()

    End Sub


    ''' <summary>
    ''' Returns the duration of the media in milliseconds, seconds or a structured time format.
    ''' [Note: otherwise it returns the word n/a if the data is not available.] 
    ''' </summary>
    ''' <param name="returnTimeType"> the timeType to return (defaults to milliseconds). </param>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public ReadOnly Property duration(Optional ByVal returnTimeType As timeType = timeType.milliSeconds, Optional ByVal customAlias As String = "song") As String

        Get
            ' Failures inside durationInMS show their own message box and return 0, so a missing
            ' alias usually yields "0" rather than "n/a". For example, 205,400 ms gives "205400",
            ' "205", "00:03:25" and "00:03:25.4000000". A timeType outside 1 to 4 returns Nothing.
            Try
                Select Case returnTimeType
                    Case timeType.milliSeconds
                        Return durationInMS(customAlias).ToString
                    Case timeType.seconds
                        Return durationInSec(customAlias).ToString
                    Case timeType.structured
                        Return TimeSpan.FromSeconds(durationInSec(customAlias)).ToString
                    Case timeType.structuredWithMilliSeconds
                        Return TimeSpan.FromMilliseconds(durationInMS(customAlias)).ToString
                    Case Else
                        Return Nothing
                End Select

            Catch ex As System.Exception
                Return "n/a"
            End Try
        End Get

    End Property


    ''' <summary>
    ''' This is your autoplay option.  If your custom alias(es) (i.e. song or rec1) are used throughout your
    ''' software, you don't have to rewrite code throughout your design - just change the defaulted value
    ''' in the .playMusic( ...) method only.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' <param name="startPosition"> starting position (in milliseconds) such as 0, 1000, 123728, etc. </param>
    ''' <param name="endPosition"> ending position (in milliseconds) such as 0, 1000, 123728, etc. <i>
    ''' Because the end is the end, assigning a 0 or omitting this value indicates that it should be
    ''' ignored and you simply want to start play, from the given start position and play until the end
    ''' of media.</i> </param>
    ''' <param name="deviceDriver"> needs to be the mi </param>
    Public Sub playMusic(Optional ByVal customAlias As String = "song", Optional ByVal startPosition As Integer = 0, Optional ByVal endPosition As Integer = 0, Optional ByVal deviceDriver As String = Nothing)
        ' Positions are read in the alias's current MCI time format, which is milliseconds only
        ' after durationInMS or positionInMS has run. An endPosition of 0 leaves out the "to"
        ' clause, so play runs to the end of the media. Any other value, including a negative one,
        ' is sent as given.
        Try
            Dim sCmd As String
            Dim sRet As String

            If endPosition = 0 Then
                sCmd = "play " & customAlias & " from " & startPosition
                sRet = Nothing
                mciSendString(sCmd, sRet, Nothing, Nothing)
            Else
                sRet = Nothing
                sCmd = "play " & customAlias & " from " & startPosition & " to " & endPosition
                mciSendString(sCmd, sRet, Nothing, Nothing)

            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the total number of audio or video or groups of music or video devices that your computer
    ''' can process.  0 is returned if your computer hasn't implemented audio/video or groups as you prefer.
    ''' but generally if one output device is available, this method should always return a value of 1.
    ''' <example>
    ''' if x = 1 or x.getTotalOutputDevices = 2 possible console output is "Total Output Devices = 2".
    ''' </example>
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public ReadOnly Property totalOutputDevices(Optional ByVal customAlias As String = "song") As Integer

        Get
            Try
                
                Dim sCmd As String
                Dim sRet As String = Space(128)
                sCmd = "capability " & customAlias & " outputs"
                mciSendString(sCmd, sRet, 128, Nothing)
                ' If the reply is not a number, for instance when the alias is not open,
                ' Convert.ToInt32 throws. The catch shows a message box and the property returns
                ' 0.
                Return Convert.ToInt32(sRet)

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Returns the total number of audio or video or groups of music or video devices that your computer
    ''' can process.  0 is returned if your computer hasn't implemented audio/video or groups as you prefer.
    ''' but generally if one input device is available, there should be a corresponding output device
    ''' so this method should return a value of 1.
    ''' <example>
    ''' if x = 1 or x.getTotalInputDevices = 2 possible console output is "Total Input Devices = 2".
    ''' </example>
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public ReadOnly Property totalInputDevices(Optional ByVal customAlias As String = "song") As Integer

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)
                sCmd = "capability " & customAlias & " inputs"
                mciSendString(sCmd, sRet, 128, Nothing)
                ' Same parsing and failure rule as totalOutputDevices.
                Return Convert.ToInt32(sRet)

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get

    End Property

    Private ReadOnly Property getGeneric(Optional ByVal customAlias As String = "song") As String

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)
                sCmd = "status " & customAlias & " format tag"
                mciSendString(sCmd, sRet, 128, Nothing)
                Return sRet

            Catch
                Return "n/a"
            End Try
        End Get

    End Property

    '''<summary>
    ''' Returns if the media has reached the end.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public ReadOnly Property endOfSong(Optional ByVal customAlias As String = "song") As Boolean

        Get
            Try

                ' Returning Nothing from a Boolean property gives False, so a position or duration
                ' that rounds to 0 seconds (under 500 ms) reports "not ended". The comparison uses
                ' rounded seconds. With a duration of 200,400 ms (200 s), a position of 199,600 ms
                ' rounds to 200 and already reports True. Or does not short-circuit, so a full
                ' evaluation sends eight MCI commands.
                If positionInSec(customAlias) = 0 Or durationInSec(customAlias) = 0 Then
                    Return Nothing

                ElseIf positionInSec(customAlias) >= durationInSec(customAlias) Then
                    Return True
                Else
                    Return False

                End If

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Allows loading of a file name, including wav, mp3, asf, wmv, from a folder or of virtual 
    ''' path such as a url.  
    ''' </summary>
    Public Property fileToLoadAndPlay(Optional ByVal customAlias As String = "song", Optional ByVal deviceDriver As mciDeviceDriver = mciDeviceDriver.DefaultDevice, Optional ByVal customDeviceDriverName As String = Nothing) As String

        Get
            Try
                ' Returns the quoted form, or Nothing before the first set.
                Return _fileToPlay
            Catch ex As System.Exception
                Return "n/a"
            End Try
        End Get


        Set(ByVal Value As String)
            Try

                'The OPEN command for most Audio/Video devices require a file and path enclosed in a " "
                _selectedFileToPlay = Value
                ' The bare path stored just above is what getSelectedPathAndFilename, the name and
                ' extension getters, and mp3Bitrate use. This quoted copy is what the getter of
                ' this property returns.
                _fileToPlay = Chr(34) & Value & Chr(34)

                Dim sCmd As String
                Dim sRet As String = Nothing

                'Close any previous music/video device that opened this alias.
                sCmd = "close " & customAlias
                sRet = Nothing
                ' MCI will not open a second device under an alias that is already in use, so the
                ' old one is closed first. If nothing is open under the alias, the close fails
                ' unseen.
                mciSendString(sCmd, sRet, Nothing, Nothing)

                If deviceDriver = mciDeviceDriver.DefaultDevice Then
                    'Open the media element by default device
                    sCmd = "open " & _fileToPlay & " alias " & customAlias
                    sRet = Nothing
                    mciSendString(sCmd, sRet, Nothing, Nothing)

                ElseIf deviceDriver = mciDeviceDriver.Custom Then
                    ' Open an specific MCIMM type that isn't listed above
                    If customDeviceDriverName = Nothing Or customDeviceDriverName = "" Then
                        ' An empty or missing custom name falls back to a plain open, where MCI
                        ' picks the device from the file, the same as DefaultDevice.
                        sCmd = "open " & _fileToPlay & " alias " & customAlias
                        sRet = Nothing
                        mciSendString(sCmd, sRet, Nothing, Nothing)
                    Else
                        'Open the media with a specific device driver, if you want to       
                        sCmd = "open " & _fileToPlay & " type " & customDeviceDriverName & " alias " & customAlias
                        sRet = Nothing
                        mciSendString(sCmd, sRet, Nothing, Nothing)
                    End If

                Else
                    ' The enum member name itself is sent as the MCI type, for example: open
                    ' "C:\a.mp3" type MPEGVideo alias song.
                    'Open the media with a specific device driver, if you want to       
                    sCmd = "open " & _fileToPlay & " type " & deviceDriver.ToString & " alias " & customAlias
                    sRet = Nothing
                    mciSendString(sCmd, sRet, Nothing, Nothing)
                End If

                'Initiates stored MUTE directives for MP3/wav players
                If _muteOutput = True Then
                    ' Mute settings belonged to the device closed above, so the stored flags are
                    ' sent again after every open.
                    muteSoundOutput(volumeChannel.both, customAlias) = True
                End If
                If _muteLeft = True Then
                    muteSoundOutput(volumeChannel.left, customAlias) = True
                End If
                If _muteRight = True Then
                    muteSoundOutput(volumeChannel.right, customAlias) = True
                End If

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Returns the file name [without a "chr(34)" enclosures ] from a selected file, including music 
    ''' or video from a folder or a virtual path such as a url.   [Note: otherwise it returns the word
    ''' n/a if the data is not available.] 
    ''' </summary>
    ''' <param name="includeExtension"> determines that the file extension is to be included (defaults to true). </param>
    Public ReadOnly Property getSelectedFilenameNoPath(Optional ByVal includeExtension As Boolean = True) As String

        Get
            Try
                ' Only backslashes split the path, so a forward-slash URL comes back whole. With
                ' no backslash, LastIndexOf gives -1 and the whole string is kept. Before any file
                ' is loaded this throws, and the catch returns "n/a".
                Dim sWork As String = getSelectedPathAndFilename.Substring(getSelectedPathAndFilename.LastIndexOf("\") + 1)

                If includeExtension = True Then
                    Return sWork
                Else
                    ' A name without a dot makes LastIndexOf return -1 and Substring throw, which
                    ' returns "n/a".
                    Return sWork.Substring(0, sWork.LastIndexOf("."))
                End If
            Catch ex As System.Exception
                Return "n/a"
            End Try
        End Get

    End Property


    ''' <summary>
    ''' Returns the Extension of the audio or video file, including music or video from a folder or a 
    ''' virtual path such as a url.
    ''' [Note: otherwise it returns the word n/a if the data is not available.] 
    ''' </summary>
    Public ReadOnly Property getSelectedFilenameExtension() As String

        Get
            Try
                ' This takes everything after the last dot anywhere in the path, so "C:\a.b\song"
                ' gives "b\song". A path with no dot comes back whole, since -1 + 1 = 0.
                Dim sWork As String = getSelectedPathAndFilename.Substring(getSelectedPathAndFilename.LastIndexOf(".") + 1)

                Return sWork

            Catch ex As System.Exception
                Return "n/a"
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Returns the full path and file name [but without a "chr(34)" enclosure ] from the selected 
    ''' file, including music or video from a folder or a virtual path such as a url.   
    ''' [Note: otherwise it returns the word n/a if the data is not available.] 
    ''' </summary>
    Public ReadOnly Property getSelectedPathAndFilename() As String

        Get
            Try

                ' Returns Nothing, not "n/a", until a file has been set.
                Return _selectedFileToPlay

            Catch ex As System.Exception
                Return "n/a"
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Returns or Sets the volume (from 0 to silent to 1000).  If you set both the left and right
    ''' channel and you want them to sound diferently, this must also be reflected in the channel 
    ''' [i.e.volumeChannel.both, volumeChannel.left or volumeChannel.right].  
    ''' If one of the two parameters omitted, it will default to the value volumeChannel.both.
    ''' <para>
    ''' Else you risk grabbing a return value of zero from the device meaning it is 0 volume
    ''' even though the right channel is not at zero.  You have these options 
    ''' </para>
    ''' <list type="table">
    '''   <item>volume = Speed(path, song, audio.both, 0 to 1000)</item>
    '''   <item>volume(path, song, speed.left) = Speed(path, song, audio.left, 0 to 1000)</item>
    '''   <item>volume(path, song, speed.right) = Speed(path, song, audio.right, 0 to 1000)</item>
    ''' </list>
    ''' </summary>
    ''' <param name="channel"> Determines the return of data or information Left (0), Right (1) or 
    ''' Both (2=default if omitted) speaker volumes. </param>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Public Property volume(Optional ByVal channel As volumeChannel = volumeChannel.both, Optional ByVal customAlias As String = "song") As Integer

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)
                ' The case numbers follow volumeChannel: 3 is both, 1 is left and 2 is right. Any
                ' other value makes the getter return 0.
                Select Case channel

                    Case volumeChannel.both
                        sCmd = "status " & customAlias & " volume"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)
                    Case volumeChannel.left
                        sCmd = "status " & customAlias & " left volume"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)
                    Case volumeChannel.right
                        sCmd = "status " & customAlias & " right volume"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)
                End Select

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get

        Set(ByVal Value As Integer)
            Try
                ' Same numbering as the getter. Values are sent unchecked, and any other channel
                ' sends nothing.
                Select Case channel

                    Case volumeChannel.both
                        Dim sCmd As String = "setaudio " & customAlias & " volume to " & Value
                        Dim sRet As String = Nothing
                        mciSendString(sCmd, sRet, Nothing, Nothing)
                    Case volumeChannel.left
                        Dim sRet As String = Nothing
                        Dim sCmd As String = "setaudio " & customAlias & " left volume to " & Value
                        mciSendString(sCmd, sRet, Nothing, Nothing)
                    Case volumeChannel.right
                        Dim sRet As String = Nothing
                        Dim sCmd As String = "setaudio " & customAlias & " right volume to " & Value
                        mciSendString(sCmd, sRet, Nothing, Nothing)
                End Select

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Set

    End Property

 
    ''' <summary>
    ''' Returns or Sets the speed of play back from 0 to 1000.  If you select a number like 3101, you 
    ''' will slightly skip the sound between 3100 and 3101.  If you desire an odd number between 0 or
    ''' 1000 and 13500, then MP3 or Wav files are fine.  However, WMA files decrease to a lower tone
    ''' as the file is sped up.  If you select a 1, which is pretty slow, an MP3 player will play it in
    ''' slow motion, a WMA file will play an extremely low and (sometimes) inaudible tone.
    ''' <para>
    ''' An "invalid property-set command" error will be thrown for the set() portion of this method 
    ''' if you set the playSpeed to a value outside of the range of 0 to 1000.  
    ''' This method makes it easy to add a meter to your application that can control the play speed
    ''' by default, Filename.speed = 500. 
    ''' </para>
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' <value> Sets the playback speed of media from from 0 to 13500. </value>
    Public Property playRate(Optional ByVal customAlias As String = "song") As Integer


        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)

                sCmd = "status " & customAlias & " speed"
                mciSendString(sCmd, sRet, 128, Nothing)
                Return Convert.ToInt32(sRet)

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get

        Set(ByVal Value As Integer)
            Try

                ' The speed is sent unchecked. Whatever the driver refuses is not seen here,
                ' because the return code is not read.
                Dim sCmd As String = "set " & customAlias & " speed " & Value
                Dim sRet As String = ""

                mciSendString(sCmd, sRet, Nothing, Nothing)

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Set

    End Property

    ''' <summary>
    ''' Returns the bitrate of a MP3 file, only if the song is specifically an MP3 or MPEG format
    ''' (~.mp3/ ~.mpeg).
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' <param name="bitrateStyle">[bits or kBits ] defaults to bits if omitted.</param>
    Public ReadOnly Property mp3Bitrate(Optional ByVal bitrateStyle As bitrateType = bitrateType.bits, Optional ByVal customAlias As String = "song") As Integer

        Get
            Try
                Dim x As String = _selectedFileToPlay
                Dim bitrate As Integer
                Dim bitlength As Long

                ' The extension matches in any letter case, so ".MP3" counts too. If no file has
                ' been loaded, x is Nothing; the call throws and ends in the catch.
                If x.EndsWith("mp3", StringComparison.OrdinalIgnoreCase) Then
                    bitlength = My.Computer.FileSystem.GetFileInfo(x).Length * 8

                    ' This is an average over the whole file, tag and headers included. For
                    ' example, a 4,000,000-byte file lasting 250 s gives 32,000,000 / 250 =
                    ' 128,000 bits per second. A duration that rounds to 0 seconds makes the
                    ' quotient infinite. Convert.ToInt32 then throws, and the catch shows a
                    ' message box and returns 0.
                    bitrate = Convert.ToInt32(bitlength / (durationInSec(customAlias)))

                    Select Case bitrateStyle
                        Case bitrateType.bits
                            Return bitrate
                        Case bitrateType.kBits
                            ' The Double quotient is rounded ties-to-even into the Integer result,
                            ' so 128,500 gives 128.
                            Return bitrate / 1000
                    End Select
                Else
                    Return 0
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns the position of where the media is in milliseconds.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Private ReadOnly Property positionInMS(Optional ByVal customAlias As String = "song") As Integer

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)

                ' Setting the time format changes the alias for every later play, seek and status
                ' command, not just this query.
                sCmd = "set " & customAlias & " time format milliseconds"
                mciSendString(sCmd, Nothing, Nothing, Nothing)
                sCmd = "status " & customAlias & " position"
                mciSendString(sCmd, sRet, 128, Nothing)

                Return Convert.ToInt32(sRet)

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns the position of where the media is in seconds.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Private ReadOnly Property positionInSec(Optional ByVal customAlias As String = "song") As Integer

        Get
            Try

                ' The "/" gives a Double, and converting it back to Integer rounds to nearest with
                ' ties to even rather than truncating. So 1,499 ms gives 1, 1,500 ms gives 2 and
                ' 2,500 ms gives 2.
                Return (positionInMS(customAlias) / 1000)


            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Muting the sound output turns the volume off without changing its value.  When you unmute
    ''' the sound output, the original volume already stored automatically becomes the current volume.
    ''' The set property returns True if you want to turn off and False if you want to turn it back on.
    ''' </summary>
    ''' <param name="channel"> Determines the return of data or information Left (0), Right (1) or 
    ''' Both (2=default if omitted) speaker volumes. </param>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Public WriteOnly Property muteSoundOutput(Optional ByVal channel As volumeChannel = volumeChannel.both, Optional ByVal customAlias As String = "song") As Boolean

        Set(ByVal Value As Boolean)
            Try
                ' The default channel 3 is volumeChannel.both and maps to "audio all". Values
                ' other than 1 to 3 send nothing.
                Select Case channel

                    Case volumeChannel.both
                        _muteOutput = Value
                        If Value = True Then
                            Dim sCmd As String = "set " & customAlias & " audio all off"
                            Dim sRet As String = Nothing
                            mciSendString(sCmd, sRet, Nothing, Nothing)
                        Else
                            Dim sCmd As String = "set " & customAlias & " audio all on"
                            Dim sRet As String = Nothing
                            mciSendString(sCmd, sRet, Nothing, Nothing)
                        End If
                    Case volumeChannel.left
                        _muteLeft = Value
                        If Value = True Then
                            Dim sCmd As String = "set " & customAlias & " audio left off"
                            Dim sRet As String = Nothing
                            mciSendString(sCmd, sRet, Nothing, Nothing)
                        Else
                            Dim sCmd As String = "set " & customAlias & " audio left on"
                            Dim sRet As String = Nothing
                            mciSendString(sCmd, sRet, Nothing, Nothing)
                        End If
                    Case volumeChannel.right
                        _muteRight = Value
                        If Value = True Then
                            Dim sCmd As String = "set " & customAlias & " audio right off"
                            Dim sRet As String = Nothing
                            mciSendString(sCmd, sRet, Nothing, Nothing)
                        Else
                            Dim sCmd As String = "set " & customAlias & " audio right on"
                            Dim sRet As String = Nothing
                            mciSendString(sCmd, sRet, Nothing, Nothing)
                        End If
                End Select

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Returns or Sets the media playback position to the specified value such as 0000 0001 0, etc...
    ''' This property works best if you set the TimeFormat() = mode = milliseconds (default).
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' <value> Sets the media playback position to the specified value. </value>
    ''' 
    Public WriteOnly Property currentPositionToPlay(Optional ByVal customAlias As String = "song") As Integer
        Set(ByVal Value As Integer)
            ' Value is taken in whole seconds and scaled to milliseconds, so 90 becomes 90000.
            ' Above about 2,147,483 seconds the Integer multiplication overflows, and the catch
            ' shows a message box.
            Try
                ' Multiply the time as derived in milliseconds and assign this new time to your media
                Value = Value * 1000

                Dim sCmd As String

                'Make the change if media is playing else use SEEK to set new value
                If mediaIsPlaying(customAlias) Then
                    ' While the media is playing, "play from" moves the position and keeps
                    ' playing. Otherwise seek moves the position without starting play.
                    sCmd = "play " & customAlias & " from " & Value
                    mciSendString(sCmd, Nothing, Nothing, Nothing)
                Else
                    'Seek assigns a new value to be used
                    sCmd = "seek " & customAlias & " to " & Value
                    mciSendString(sCmd, Nothing, Nothing, Nothing)
                End If

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Closes the audio device and all mci streams.  This should cause the .MP3 file to no longer be 
    ''' locked on your hard disk.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' <param name="closeAllDevices">Closes all devices if true, else only the one assigned the alias.</param>
    Public Sub closeAudioDevice(ByVal closeAllDevices As Boolean, _
                                Optional ByVal customAlias As String = "song")
        Try
            If closeAllDevices = True Then
                ' "close all" closes every MCI device this process opened, including recordings
                ' under other aliases.
                Dim sCmd As String = "close all"
                Dim sRet As String = Nothing
                mciSendString(sCmd, sRet, Nothing, Nothing)
            Else
                Dim sCmd As String = "close " & customAlias
                Dim sRet As String = Nothing
                mciSendString(sCmd, sRet, Nothing, Nothing)
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stop play that allows you to change playSpeed, playDirection or audioOutput (volume).
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Public Sub stopPlay(Optional ByVal customAlias As String = "song")
        Dim sCmd As String
        Dim sRet As String

        Try
            ' Stop is sent only while playing, so a paused alias stays paused.
            If mediaIsPlaying(customAlias) = True Then
                sCmd = "stop " & customAlias
                sRet = Nothing

                mciSendString(sCmd, sRet, Nothing, Nothing)
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Pauses the sound at the current postion.
    ''' </summary>
    Public Sub pausePlay(Optional ByVal customAlias As String = "song")
        Dim sCmd As String
        Dim sRet As String

        Try
            ' Pause is skipped whenever the mode is not "playing", including while recording or
            ' already paused.
            If mediaIsPlaying(customAlias) = True Then
                sCmd = "pause " & customAlias
                sRet = Nothing

                mciSendString(sCmd, sRet, Nothing, Nothing)
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Get the duration of the media in milliseconds.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Private ReadOnly Property durationInMS(Optional ByVal customAlias As String = "song") As Integer

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)
                ' This sets the alias's time format as a side effect; "ms" and "milliseconds"
                ' select the same format.
                sCmd = "set " & customAlias & " time format ms"
                mciSendString(sCmd, Nothing, Nothing, Nothing)
                sCmd = "status " & customAlias & " length"
                mciSendString(sCmd, sRet, 128, Nothing)

                Return Convert.ToInt32(sRet)

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get

    End Property


    ''' <summary>
    ''' Get the duration of the media in seconds.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Private ReadOnly Property durationInSec(Optional ByVal customAlias As String = "song") As Integer

        Get
            Try

                ' Same rounding as positionInSec: 205,400 ms gives 205 and 205,500 ms gives 206.
                ' On failure, durationInMS has already shown a message box and returned 0.
                Return durationInMS(customAlias) / 1000

            Catch
                Return Nothing
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Get the time Remaining of the media in milliseconds.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Private ReadOnly Property timeRemainingInMS(Optional ByVal customAlias As String = "song") As Integer

        Get
            Try

                ' Both getters set millisecond time format first, so the difference is in
                ' milliseconds whatever format was active before.
                Return durationInMS(customAlias) - positionInMS(customAlias)

            Catch
                Return Nothing
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Get the time remaining of the media in seconds.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Private ReadOnly Property timeRemainingInSec(Optional ByVal customAlias As String = "song") As Integer

        Get
            Try

                ' This is the difference of two separately rounded values, so it can be one off
                ' from the millisecond figure. A duration of 200,400 ms gives 200 and a position
                ' of 10,600 ms gives 11, so the result is 189. The millisecond difference,
                ' 189,800, would round to 190.
                Return durationInSec(customAlias) - positionInSec(customAlias)

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Get the Name of your Device (this could be manufacturer settable).
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' </summary>
    Public ReadOnly Property deviceName(Optional ByVal customAlias As String = "song") As String

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)
                sCmd = "sysinfo " & customAlias & " installname"
                mciSendString(sCmd, sRet, 128, Nothing)

                Return sRet.TrimEnd

            Catch ex As System.Exception
                Return "n/a"
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Get the Type of your Device (waveaudio, videodisc, avivideo, mpegvideo)
    ''' coding purposes it is best to string compare the value for equality.  Usage 
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public ReadOnly Property deviceType(Optional ByVal customAlias As String = "song") As String

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)
                sCmd = "capability " & customAlias & " device type"
                mciSendString(sCmd, sRet, 128, Nothing)
                ' Unlike deviceName and mediaPlayStatus, the reply is returned without trimming.
                Return sRet

            Catch ex As System.Exception
                Return "n/a"
            End Try
        End Get
    End Property

    ''' <summary>   
    ''' Gets TimeRemaininInMs(), remainingTimeInSec(), CurrentPositionToPlayMS or 
    ''' CurrentPositionToPlaySec of your media.
    ''' <example> Usage volume.stopPlay( ...) </example>
    ''' </summary> 
    ''' <param name="positionStyle">currentPositionToPLayMS(1), currentPositionToPLaySec(2), 
    ''' timeRemainingInMS(3), timeRemaininSec(4).</param>
    ''' <param name="timeStyle">the timeType must be specified</param>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Public ReadOnly Property position(ByVal timeStyle As timeType, _
                        ByVal positionStyle As positionType, _
                        Optional ByVal customAlias As String = "song") As String

        Get
            Try
                ' Any positionType other than normal (1) gives time remaining. A timeStyle outside
                ' 1 to 4 returns Nothing.
                If positionStyle = positionType.normal Then
                    Select Case timeStyle
                        Case timeType.milliSeconds
                            Return positionInMS(customAlias).ToString
                        Case timeType.seconds
                            Return positionInSec(customAlias).ToString
                        Case timeType.structured
                            Return TimeSpan.FromSeconds(positionInSec(customAlias)).ToString
                        Case timeType.structuredWithMilliSeconds
                            Return TimeSpan.FromMilliseconds(positionInMS(customAlias)).ToString
                    End Select

                Else
                    Select Case timeStyle
                        Case timeType.milliSeconds
                            Return timeRemainingInMS(customAlias).ToString
                        Case timeType.seconds
                            Return timeRemainingInSec(customAlias).ToString
                        Case timeType.structured
                            Return TimeSpan.FromSeconds(timeRemainingInSec(customAlias)).ToString
                        Case timeType.structuredWithMilliSeconds
                            Return TimeSpan.FromMilliseconds(timeRemainingInMS(customAlias)).ToString
                    End Select
                End If

            Catch ex As System.Exception
                Return "n/a"
            End Try
        End Get

    End Property


    ''' <summary>
    ''' Resumes playing of music by playing sound from the current stop position, the last position
    ''' before you stopped playing the music.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' 
    Public Sub resumePlay(Optional ByVal customAlias As String = "song")
        Dim sCmd As String
        Dim sRet As String

        Try
            ' Resume is sent whatever the current mode is.
            sCmd = "resume " & customAlias
            sRet = Nothing

            mciSendString(sCmd, sRet, Nothing, Nothing)

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Will return  "stopped", "playing", "paused", "open", "not ready", "parked", 
    ''' "recording", or "seeking" depending on MCI returns.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public ReadOnly Property mediaPlayStatus(Optional ByVal customAlias As String = "song") As String

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)
                sCmd = "status " & customAlias & " mode"
                mciSendString(sCmd, sRet, 128, Nothing)

                Return sRet.Trim
            Catch
                Return "n/a"
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Returns True or False if the media is playing or not.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public ReadOnly Property mediaIsPlaying(Optional ByVal customAlias As String = "song") As Boolean

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)
                sCmd = "status " & customAlias & " mode"
                mciSendString(sCmd, sRet, 128, Nothing)

                ' The reply starts the preset buffer, so StartsWith is used instead of equality,
                ' and the match is case-sensitive. An exception shows a message box and returns
                ' False.
                If sRet.StartsWith("playing") = True Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Most .Mp3 and .wav files are Wave Only Statistics.  This method allows the developer to get 
    ''' isolated information about the BitsPerSample, BytesPerSec, Channel Alignment or ChannelMode
    ''' as returned through the API-specific information with respect to MCI ( and not ACM - not covered
    ''' in this Library ).
    ''' <para>
    ''' This property contains both the get and set property since some values are returned only,
    ''' while others can be changed.   </para>
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' <param name="waveOnly"> Reads or sets the BitsPerSample, LengthInBytes, SamplesPerSecond,  
    '''                         SizePerSample, BytesPerSecond, Channels, PositionInBytes </param>
    ''' 
    Public Property waveOnlyPlaybackData(ByVal waveOnly As waveOnlyStatistics, _
                                   Optional ByVal customAlias As String = "song") As Integer

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)

                Select Case waveOnly
                    Case waveOnlyStatistics.bitsPerSample
                        sCmd = "status " & customAlias & " bitspersample"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)

                    Case waveOnlyStatistics.blockAlignment
                        sCmd = "status " & customAlias & " alignment"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)

                    Case waveOnlyStatistics.bytesPerSecond
                        sCmd = "status " & customAlias & " bytespersec"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)

                    Case waveOnlyStatistics.channels
                        sCmd = "status " & customAlias & " channels"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)

                    Case waveOnlyStatistics.lengthInBytes
                        ' This switches the alias to bytes time format and leaves it there.
                        ' Positions passed later to playMusic or currentPositionToPlay are read as
                        ' bytes until a millisecond getter runs again.
                        sCmd = "set " & customAlias & " time format bytes"
                        mciSendString(sCmd, Nothing, Nothing, Nothing)
                        sCmd = "status " & customAlias & " length"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)

                    Case waveOnlyStatistics.positionInBytes
                        sCmd = "set " & customAlias & " time format bytes"
                        mciSendString(sCmd, Nothing, Nothing, Nothing)
                        sCmd = "status " & customAlias & " position"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)

                    Case waveOnlyStatistics.samplesPerSecond
                        sCmd = "status " & customAlias & " samplespersec"
                        mciSendString(sCmd, sRet, 128, Nothing)
                        Return Convert.ToInt32(sRet)

                    ' Any value outside 1 to 7 makes the getter return 0.
                    Case Else
                        sRet = Nothing
                End Select

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Get

        Set(ByVal Value As Integer)
            Try
                Dim sCmd As String

                ' Only cases 1, 2, 3 and 7 can be set; channels, length and position are ignored
                ' here.
                Select Case waveOnly
                    Case waveOnlyStatistics.bitsPerSample
                        sCmd = "set " & customAlias & " bitspersample " & Value
                        mciSendString(sCmd, Nothing, Nothing, Nothing)

                    Case waveOnlyStatistics.blockAlignment
                        sCmd = "set " & customAlias & " alignment " & Value
                        mciSendString(sCmd, Nothing, Nothing, Nothing)

                    Case waveOnlyStatistics.bytesPerSecond
                        sCmd = "set " & customAlias & " bytespersec " & Value
                        mciSendString(sCmd, Nothing, Nothing, Nothing)

                    Case waveOnlyStatistics.samplesPerSecond
                        sCmd = "set " & customAlias & " samplespersec " & Value
                        mciSendString(sCmd, Nothing, Nothing, Nothing)

                End Select

            Catch ex As System.Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Set

    End Property

#Region "recording"

    ''' <summary>
    ''' Returns the mode (either playing, recording, paused or not ready) of the device currently
    ''' being used for recording media.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public ReadOnly Property recordingGetMode(Optional ByVal customAlias As String = "rec1") As String

        Get
            Try
                Dim sCmd As String
                Dim sRet As String = Space(128)

                sCmd = "status " & customAlias & " mode"
                mciSendString(sCmd, sRet, 128, Nothing)

                ' Returned untrimmed, like deviceType.
                Return sRet
            Catch
                Return "n/a"
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Saves any recording since it is only temporarily saved to the rec1 service.  You are 
    ''' responsible for providing the intermediate adjustment from seconds and milliseconds
    ''' by calling the RecordingGetMode() function in opposite of the SampleARate specified
    ''' in this class.  i.e. .RecordingSave (optional alias and recording file and path)
    ''' </summary>
    Public Sub recordingSave(Optional ByVal customAlias As String = "rec1")
        Try

            Dim sCmd As String
            Dim sRet As String

            ' The path is enclosed in quotes, as in the open in fileToLoadAndPlay, so a path with
            ' spaces stays one word. The file receives the waveaudio buffer as recorded; the
            ' extension in the path does not choose the encoding. Call recordingStop before saving.
            sCmd = "save " & customAlias & " " & Chr(34) & recordingFileAndPAth & Chr(34)
            sRet = Nothing

            mciSendString(sCmd, sRet, Nothing, Nothing)

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Allows the programmer to set up the recording parameters.  Refer to set or 
    ''' get recording values such as Frequency for further details about the math involved.
    ''' <example> .RecordingStart( [width,channels,frequency] )</example>
    ''' </summary>
    ''' <param name="bitsPerSample"> any positive integer 1 or higher. </param>
    ''' <param name="channels"> number of channels (stereo=2 or mono=1). </param>
    ''' <param name="samplesPersecond"> any positive integer 1 or higher. </param>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public Sub recordingStart(ByVal bitsPerSample As Integer, ByVal channels As Integer, _
        ByVal samplesPersecond As Integer, Optional ByVal customAlias As String = "rec1")
        Dim blockAlign As Integer

        Try
            ' For 16 bits and 2 channels, 16 / 8 = 2 and 2 × 2 = 4 bytes per block.
            ' Convert.ToInt32 rounds ties to even, so 12 bits gives 1.5 → 2 and 4 bits gives 0.5 →
            ' 0.
            blockAlign = Convert.ToInt32(bitsPerSample / 8) * channels

            'Open a new recording device
            Dim sCmd As String = "open new type waveaudio alias " & customAlias
            Dim sRet As String = Nothing

            ' "open new" creates an empty waveaudio buffer with no file behind it. If the alias is
            ' already open, this open fails unseen. The set and record commands below then act on
            ' the device already under that alias, so close it with recordingCloseRec first.
            mciSendString(sCmd, sRet, Nothing, Nothing)

            'Assign my recording parameters as according to quality and bytes.
            sRet = Nothing
            ' The format is set between open and record. Recording starts with whatever format is
            ' current at that moment.
            sCmd = "set " & customAlias & " bitspersample " & bitsPerSample.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " alignment " & blockAlign.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " channels " & channels.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " samplespersec " & samplesPersecond.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "record " & customAlias
            mciSendString(sCmd, sRet, Nothing, Nothing)

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Allows you to pick from any  Bits Per Second, Channels, and Samples Per Second according to 
    ''' recBitsPerSecond [.normal=8; .high=16];  recChannels [.mono= 1; .stereo=2];  and 
    ''' recSamplesperSec[.low=11025,.normal=22050]. 
    ''' </summary>
    ''' <param name="bitsPerSample"> covers a sub-range of integers from 8 or 16 according to recBitsPerSecond</param>
    ''' <param name="channels">covers a sub-range of integers from 1 or 2</param>
    ''' <param name="samplesPersecond"> covers a sub-range of integers from 11025 or 22050</param>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    ''' <remarks></remarks>
    Public Sub recordingStart(Optional ByVal bitsPerSample As recBitsPerSample = recBitsPerSample.high, _
        Optional ByVal channels As recChannels = recChannels.stereo, _
        Optional ByVal samplesPersecond As recSamplesPerSec = recSamplesPerSec.high, _
        Optional ByVal customAlias As String = "rec1")
        Dim blockAlign As Integer

        Try
            ' The enum values are the numbers themselves. With the defaults, alignment is 16 / 8 ×
            ' 2 = 4 at 44,100 samples per second.
            blockAlign = Convert.ToInt32(bitsPerSample / 8) * channels

            'Open a new recording device
            Dim sCmd As String = "open new type waveaudio alias " & customAlias
            Dim sRet As String = Nothing

            mciSendString(sCmd, sRet, Nothing, Nothing)

            'Assign my recording parameters as according to quality and bytes.

            sRet = Nothing
            sCmd = "set " & customAlias & " bitspersample " & CInt(bitsPerSample).ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " alignment " & blockAlign.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " channels " & CInt(channels).ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " samplespersec " & CInt(samplesPersecond).ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "record " & customAlias
            mciSendString(sCmd, sRet, Nothing, Nothing)

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Allows you to pick from any  Bits Per Second, Channels, and Samples Per Second according to 
    ''' recBitsPerSecond [.normal=8; .high=16];  recChannels [.mono= 1; .stereo=2];  and 
    ''' recSamplesperSec[.low=11025,.normal=22050]. 
    ''' </summary>
    ''' <param name="recParameters"> Structure containing BitsPerSample, BlockAlign, BytesPerSec,
    '''                              Channels, SamplesPerSec</param>
    ''' <param name="customAlias"> an alias to your media [i.e. "song", "rec1", "vid1" ]. </param>
    Public Sub recordingStart(ByVal recParameters As recordingParameters, _
        Optional ByVal customAlias As String = "rec1")

        Dim blockAlign As Integer

        Try
            ' Alignment is recomputed here, and recParameters.blockAlign is never read. This is
            ' the only overload that also sends bytespersec. That value should equal samplesPerSec
            ' × alignment, for example 44,100 × 4 = 176,400.
            blockAlign = Convert.ToInt32(recParameters.bitsPerSample / 8) * recParameters.channels

            'Open a new recording device
            Dim sCmd As String = "open new type waveaudio alias " & customAlias
            Dim sRet As String = Nothing

            mciSendString(sCmd, sRet, Nothing, Nothing)

            'Assign my recording parameters as according to quality and bytes.

            sRet = Nothing
            sCmd = "set " & customAlias & " bitspersample " & recParameters.bitsPerSample.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " alignment " & blockAlign.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " bytespersec " & recParameters.bytesPerSec.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " channels " & recParameters.channels.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "set " & customAlias & " samplespersec " & recParameters.samplesPerSec.ToString
            mciSendString(sCmd, sRet, Nothing, Nothing)

            sRet = Nothing
            sCmd = "record " & customAlias
            mciSendString(sCmd, sRet, Nothing, Nothing)

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Stops a recording and gets it ready to save.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your record [i.e. "rec1" ]. </param>
    Public Sub recordingStop(Optional ByVal customAlias As String = "rec1")

        Try
            Dim sCmd As String = "stop " & customAlias
            Dim sRet As String = Nothing

            mciSendString(sCmd, sRet, Nothing, Nothing)

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Directory, filename and file extension must be provided for a future recording.  Example:
    ''' c:\save\myNewSong.MP3.  Also, if you have not saved a recording, but navigated away from 
    ''' the form and returned to the form or into a deeper structure of your program, this Property
    ''' defaults to "".
    ''' </summary>
    Public Property recordingFileAndPAth() As String
        Get
            Try
                ' Nothing until set; recordingSave reads the path through this property.
                Return _recordingFileAndPath
            Catch
                Return "n/a"
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                _recordingFileAndPath = Value
            Catch ex As Exception
                MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Closes the recording service upon completion of a file recording.
    ''' </summary>
    ''' <param name="customAlias"> an alias to your media [i.e. "rec1" ]. </param>
    Public Sub recordingCloseRec(Optional ByVal customAlias As String = "rec1")
        Try
            ' Closing the new-type device drops any recording that was not saved first.
            Dim sCmd As String = "close " & customAlias
            Dim sRet As String = Nothing

            mciSendString(sCmd, sRet, Nothing, Nothing)

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

    '''<summary>
    ''' Returns the tag information including the genre from within
    ''' the final 128 bytes of your .Mp3 file as accepted by most music file
    ''' companies.
    '''
    ''' Again, the ID3 tag can be view initially through Command-Prompt by typing
    ''' something like this:
    ''' type YOUR_MP3title.mp3 
    ''' [at the Command-Prompt].  
    ''' 
    ''' <list type="table">
    ''' <item><term>3-Letter Tag </term>
    ''' <description>Always the three letters  "T-A-G" as a biginning 3 byte marker.
    ''' </description></item>
    ''' 
    ''' <item><term>Song Title </term><description> your first truncated 30 
    ''' characters of your actual song title. [Default]</description></item>
    ''' 
    ''' <item><term>Artist Title </term><description> your first truncated 30 
    ''' characters of a combination of your Composer name along with Interpreter name.
    ''' </description></item>
    ''' 
    ''' <item><term>Album Title </term><description> your first truncated 30 
    ''' characters of your album name.</description></item>
    ''' 
    ''' <item><term>Year </term><description> the year of the original album 
    ''' production.</description></item>
    ''' 
    ''' <item><term>Comment </term><description> a comment about the album or 
    ''' song of 28-30 characters.</description></item>
    '''    
    ''' <item><term>Track Number </term><description> Zero-byte terminating 
    ''' character, if 28 characters is already in use. <i>(V-1.1 of ID3)</i>
    ''' </description></item>
    ''' 
    ''' <item><term>Track Number / Length if no Track Number</term>
    ''' <description>number/integer of the track of your album. <i>(V-1.1 of 
    ''' ID3)</i> if there is no track number value, it just captures the next
    ''' byte remaining.  Therefore, any value in this byte read on the fly will
    ''' not reflect the length of your character buffer/string at the end.
    ''' </description></item>
    ''' 
    ''' <item><term>Genre Number </term><description> 0-255 describing 
    ''' alternative, blues, classical, country, dance, etc...</description></item>
    ''' 
    ''' </list>
    ''' </summary>
    ''' <param name="tagStructure"> pass the Structure ID3v1Tag for filling then do it.  </param>
    Public Sub extractID3tag(ByVal fileToRead As String, _
            ByVal id3Version As ID3Version, ByRef tagStructure As ID3v1Tag)

        Dim c As String = Space(3)
        Try
            'retrieve the last 128 characters/bytes or a set of 3
            'characters of data at a time.  Pass all data on to the struct
            Using mp3Stream As FileStream = New FileStream(fileToRead, _
                         FileMode.Open, FileAccess.Read)

            ' ID3 v1 text is ISO-8859-1, one byte a character.
            Dim mp3reader As BinaryReader = New BinaryReader(mp3Stream, System.Text.Encoding.GetEncoding(28591))

            Dim MP3fileData As FileInfo = New FileInfo(fileToRead)
            ' This offset is also stored as xTagLocation. For example, a 4,000,000-byte file gives
            ' 3,999,872.
            Dim thisPos As Long = MP3fileData.Length - 128

            ' A tag, when present, fills the last 128 bytes. A file shorter than 128 bytes gives a
            ' negative position, which FileStream rejects. The catch then shows a message box and
            ' leaves the structure as it was.
            mp3Stream.Position = thisPos
            c = New String(mp3reader.ReadChars(3))

            ' LCase lets the marker match in any letter case. On a three-character string,
            ' Contains amounts to equality.
            If LCase(c).Contains("tag") Then
                tagStructure.tag = c '3 char
                tagStructure.xFileSize = MP3fileData.Length
                tagStructure.xTagLocation = thisPos
                tagStructure.xIsTagPresent = True
            Else
                ' Without a tag, only tag, xFileSize, xTagLocation and xIsTagPresent are written.
                ' The structure is ByRef, so song, artist and the other fields keep whatever the
                ' caller passed in. A reused structure therefore still shows the previous file's
                ' text.
                tagStructure.tag = "n/a"
                tagStructure.xFileSize = MP3fileData.Length
                tagStructure.xTagLocation = 0
                tagStructure.xIsTagPresent = False

                MP3fileData = Nothing
                thisPos = 0

                'End the method here.  Otherwise, keep going.
                Exit Sub
            End If

            'Cleanse the local stuff out of memory
            MP3fileData = Nothing

            ' Setting Position before every field keeps each read on its fixed offset: title at 3,
            ' artist at 33, album at 63, year at 93 and comment at 97.
            mp3Stream.Position = thisPos + 3 'go to after tag
            ' Fields come back exactly as stored, including trailing zero bytes or spaces that pad
            ' them to 30 characters; nothing is trimmed here.
            tagStructure.song = New String(mp3reader.ReadChars(30)) 'read the song name

            mp3Stream.Position = thisPos + 33 'go to after song
            tagStructure.artist = New String(mp3reader.ReadChars(30))

            mp3Stream.Position = thisPos + 63 'go to after artist name 
            tagStructure.album = New String(mp3reader.ReadChars(30))

            mp3Stream.Position = thisPos + 93 'go to after album name
            tagStructure.year = New String(mp3reader.ReadChars(4))

            ' The version is not read from the data; the caller's choice decides the layout.
            ' Reading a 1.0 tag as 1.1 treats the last two comment bytes as a zero marker and a
            ' track number, so part of the comment text lands in trackNumberForVersion11.
            If id3Version = ID3Version.tagVersion10 Then
                mp3Stream.Position = thisPos + 97 'go to after  year run
                tagStructure.comment = New String(mp3reader.ReadChars(30))
            Else
                mp3Stream.Position = thisPos + 97 'go to after  year run
                tagStructure.comment = New String(mp3reader.ReadChars(28))

                ' Byte 125 is the 1.1 zero marker and is skipped. The track number is the single
                ' byte at 126, from 0 to 255. Under version 1.0, trackNumberForVersion11 keeps
                ' whatever value the caller passed in.
                mp3Stream.Position = thisPos + 126
                tagStructure.trackNumberForVersion11 = mp3reader.ReadByte
            End If

            mp3Stream.Position = thisPos + 127
            Dim tGenre As genre = mp3reader.ReadByte
            ' ReadByte gives 0 to 255, but the enum ends at Synthpop = 147. ToString on an
            ' undefined enum value returns the bare number, so bytes above 147, such as 255, leave
            ' genre as Nothing instead.
            If tGenre > genre.Synthpop Then
                tagStructure.genre = Nothing
            Else
                tagStructure.genre = tGenre.ToString
            End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, " Internal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
