''' <summary>
''' Holds shared conversion settings: an output extension, five quality presets written as encoder
''' option fragments, an extra-options string, and pipe-delimited choice lists. Each To* sub selects
''' a format by overwriting these fields and then calling myinitializeV. myinitializeV splits the
''' lists into the combo boxes of Form1 and Form2. The fields must be assigned before that call,
''' because myinitializeV reads EnableSameQuality and the list strings at the moment it runs. The
''' cutter argument passes through unchanged and decides whether Form1's quality list is rebuilt
''' too.
''' </summary>
Module Module1

    ''' <summary>
    ''' Starts as ".avi", the same value ToDIVX sets, and every To* sub overwrites it.
    ''' </summary>
    Public ToFormat As String = ".avi"

    ''' <summary>
    ''' Each preset pairs option flags with values, for example "-s 640x480" or "-ab 256k". The five
    ''' presets line up with the five named entries that myinitializeV adds to Form1.ComboBox1.
    ''' </summary>
    Public qVeryHigh As String = "-b 2048k  -r 30 -s 640x480 -ab 256k"
    Public qHigh As String = "-b 1024k -s 640x480 -ab 256k"
    Public qMedium As String = "-b 512k -s 320x240 -ab 128k"
    Public qLow As String = "-b 256k -s 320x240 -r 15 -ab 64k -ar 22050"
    Public qVeryLow As String = "-b 128k -s 176x144 -r 15 -ab 32k -ar 22050"
    ''' <summary>
    ''' Extra per-format options. ToMP4, ToMPEG, ToMKV, ToVOB and ToMOV reset it to empty.
    ''' </summary>
    Public addquality As String = "-vcodec mpeg4 -vtag divx "
    Public addqualitya As String = "-vcodec mpeg4 -vtag divx "

    ''' <summary>
    ''' When True, myinitializeV puts "Same Quality" first in Form1.ComboBox1, so "Very High" moves
    ''' from index 0 to index 1 and every later entry shifts by one.
    ''' </summary>
    Public EnableSameQuality As Boolean = False
    ''' <summary>
    ''' Each list is split on "|" and each segment becomes one combo item in the written order, so
    ''' "30|24|15|7" yields four frame-rate items.
    ''' </summary>
    Public vBitrateCombo As String = "8192|6144|4096|2048|1024|512|256|128|64|32"
    Public vFramerateCombo As String = "30|24|15|7"
    Public vFramesizeCombo As String = "1024x768|852x480|800x600|704x576|640x480|640x350|352x288|320x240|320x200|176x144|160x120|128x96"
    Public vAspectratioCombo As String = "4:3|16:9"

    ''' <summary>
    ''' Nineteen 4:3 sizes, copied into vFramesizeCombo by every To* sub except To3GP.
    ''' </summary>
    Public vFramesize43 As String = "128x96|160x120|256x192|320x240|400x300|512x384|640x480|800x600|832x624|960x720|1024x768|1152x864|1280x960|1440x1080|1600x1200|1792x1344|1856x1392|1920x1440|2048x1536"
    Public vFramesize169 As String = "480x272|640x360|856x480|960x540|1024x576|1280x720|1366x768|1600x900|1920x1080|2048x1152"

    ''' <summary>
    ''' Becomes the item list of Form2.ComboBox5.
    ''' </summary>
    Public aBitrateCombo As String = "256|128|64|32"

    ''' <summary>
    ''' With cutter 0, rebuilds Form1.ComboBox1 and Form2.ComboBox1 through ComboBox5. Any other
    ''' value rebuilds only the Form2 boxes and leaves Form1.ComboBox1's current items in place.
    ''' Both branches set Form1.first to 1 first.
    ''' </summary>
    Sub myinitializeV(ByVal cutter As Integer)

        Dim cmbl As String()
        Dim i As Integer

        If cutter = 0 Then

            Form1.first = 1

            ' Clearing before adding keeps repeated format switches from appending a second copy
            ' of every list.
            Form1.ComboBox1.Items.Clear()
            Form2.ComboBox1.Items.Clear()
            Form2.ComboBox2.Items.Clear()
            Form2.ComboBox3.Items.Clear()
            Form2.ComboBox4.Items.Clear()
            Form2.ComboBox5.Items.Clear()

            If EnableSameQuality = True Then
                Form1.ComboBox1.Items.Add("Same Quality")
            End If
            Form1.ComboBox1.Items.Add("Very High")
            Form1.ComboBox1.Items.Add("High")
            Form1.ComboBox1.Items.Add("Medium")
            Form1.ComboBox1.Items.Add("Low")
            Form1.ComboBox1.Items.Add("Very Low")
            ' "Custom..." is always the last entry, after five or six others depending on
            ' EnableSameQuality.
            Form1.ComboBox1.Items.Add("Custom...")

            ' Items are added as strings, so "8192" appears as text and not as a number.
            cmbl = vBitrateCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox1.Items.Add(cmbl(i))
            Next
            cmbl = vFramerateCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox2.Items.Add(cmbl(i))
            Next
            cmbl = vFramesizeCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox3.Items.Add(cmbl(i))
            Next
            cmbl = vAspectratioCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox4.Items.Add(cmbl(i))
            Next
            cmbl = aBitrateCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox5.Items.Add(cmbl(i))
            Next

        Else


            ' This branch repeats the Form2 half of the cutter 0 branch and skips the Form1
            ' quality list.
            Form1.first = 1

            Form2.ComboBox1.Items.Clear()
            Form2.ComboBox2.Items.Clear()
            Form2.ComboBox3.Items.Clear()
            Form2.ComboBox4.Items.Clear()
            Form2.ComboBox5.Items.Clear()

            cmbl = vBitrateCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox1.Items.Add(cmbl(i))
            Next
            cmbl = vFramerateCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox2.Items.Add(cmbl(i))
            Next
            cmbl = vFramesizeCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox3.Items.Add(cmbl(i))
            Next
            cmbl = vAspectratioCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox4.Items.Add(cmbl(i))
            Next
            cmbl = aBitrateCombo.Split("|")
            For i = 0 To cmbl.Length - 1
                Form2.ComboBox5.Items.Add(cmbl(i))
            Next

        End If

    End Sub


    ''' <summary>
    ''' The cutter default of 0 means a call with no argument also rebuilds Form1's quality list.
    ''' All nine To* subs share this pattern: assign the fields, then call myinitializeV.
    ''' </summary>
    Sub ToMP4(Optional ByVal cutter As Integer = 0)
        ToFormat = ".mp4"

        qVeryHigh = "-b 2048k  -r 30 -s 640x480 -ab 128k"
        qHigh = "-b 1024k -s 640x480 -ab 128k"
        qMedium = "-b 512k -s 320x240 -ab 128k"
        qLow = "-b 256k -s 320x240 -r 15 -ab 64k -ar 22050"
        qVeryLow = "-b 128k -s 176x144 -r 15 -ab 32k -ar 11025"
        addquality = ""

        ' True here, so Form1.ComboBox1 ends up with seven entries instead of six.
        EnableSameQuality = True
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24|15|7"
        ' Assigns the 4:3 list, so Form2.ComboBox3 gets 19 sizes here instead of the 12 in the
        ' initial list.
        vFramesizeCombo = vFramesize43
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "128|64|32"

        myinitializeV(cutter)
    End Sub

    ''' <summary>
    ''' The only sub with its own frame size list, and EnableSameQuality is False, so Form1 shows
    ''' six quality entries.
    ''' </summary>
    Sub To3GP(Optional ByVal cutter As Integer = 0)
        ToFormat = ".3gp"

        qVeryHigh = "-b 2048k  -r 30 -s 704x576 -ab 128k"
        qHigh = "-b 1024k -s 704x576 -ab 128k"
        qMedium = "-b 512k -s 352x288 -ab 128k"
        qLow = "-b 256k -s 352x288 -r 15 -ab 64k -ar 22050"
        qVeryLow = "-b 128k -s 176x144 -r 15 -ab 32k -ar 11025"
        addquality = "-acodec libfaac "

        EnableSameQuality = False
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24|15|7"
        ' Five sizes, each a doubling or halving of its neighbour, from 1408x1152 down to 176x144,
        ' plus 128x96.
        vFramesizeCombo = "1408x1152|704x576|352x288|176x144|128x96"
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "128|64|32"

        myinitializeV(cutter)
    End Sub

    ''' <summary>
    ''' Its audio bitrate list tops out at 1024, higher than any other format's, and its Very High
    ''' preset uses 512k audio.
    ''' </summary>
    Sub ToWMV(Optional ByVal cutter As Integer = 0)
        ToFormat = ".wmv"

        qVeryHigh = "-b 2048k  -r 30 -s 640x480 -ab 512k"
        qHigh = "-b 1024k -s 640x480 -ab 256k"
        qMedium = "-b 512k -s 320x240 -ab 128k"
        qLow = "-b 256k -s 320x240 -r 15 -ab 64k -ar 22050"
        qVeryLow = "-b 128k -s 176x144 -r 15 -ab 32k -ar 11025"
        addquality = "-acodec wmav2 "

        EnableSameQuality = True
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24|15|7"
        vFramesizeCombo = vFramesize43
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "1024|512|256|128|64|32"

        myinitializeV(cutter)
    End Sub

    ''' <summary>
    ''' Audio never exceeds 64k in any preset. The sample rate is set once in addquality rather than
    ''' per preset, and only 64 and 32 are offered as audio bitrates.
    ''' </summary>
    Sub ToFLV(Optional ByVal cutter As Integer = 0)
        ToFormat = ".flv"

        qVeryHigh = "-b 2048k  -r 30 -s 640x480 -ab 64k"
        qHigh = "-b 1024k -s 640x480 -ab 64k"
        qMedium = "-b 512k -s 320x240 -ab 64k"
        qLow = "-b 256k -s 320x240 -r 15 -ab 64k"
        qVeryLow = "-b 128k -s 176x144 -r 15 -ab 32k"
        addquality = "-ar 22050 "

        EnableSameQuality = False
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24|15|7"
        vFramesizeCombo = vFramesize43
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "64|32"

        myinitializeV(cutter)
    End Sub

    ''' <summary>
    ''' Only 30 and 24 are offered as frame rates, and none of the presets carries an "-r" option.
    ''' </summary>
    Sub ToMPEG(Optional ByVal cutter As Integer = 0)
        ToFormat = ".mpg"
        qVeryHigh = "-b 2048k  -r 30 -s 640x480 -ab 128k"
        qHigh = "-b 1024k -s 640x480 -ab 128k"
        qMedium = "-b 512k -s 320x240 -ab 128k"
        qLow = "-b 256k -s 320x240 -ab 64k -ar 22050"
        qVeryLow = "-b 128k -s 176x144 -ab 32k -ar 22050"
        addquality = ""

        EnableSameQuality = True
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24"
        vFramesizeCombo = vFramesize43
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "128|64|32"

        myinitializeV(cutter)
    End Sub

    ''' <summary>
    ''' The presets, addquality and aBitrateCombo match the module's starting values. The bitrate
    ''' list drops 8192 and 6144, and the size list becomes the 4:3 list, so calling this differs
    ''' from the initial state.
    ''' </summary>
    Sub ToDIVX(Optional ByVal cutter As Integer = 0)
        ToFormat = ".avi"

        qVeryHigh = "-b 2048k  -r 30 -s 640x480 -ab 256k"
        qHigh = "-b 1024k -s 640x480 -ab 256k"
        qMedium = "-b 512k -s 320x240 -ab 128k"
        qLow = "-b 256k -s 320x240 -r 15 -ab 64k -ar 22050"
        qVeryLow = "-b 128k -s 176x144 -r 15 -ab 32k -ar 22050"
        addquality = "-vcodec mpeg4 -vtag divx "

        EnableSameQuality = False
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24|15|7"
        vFramesizeCombo = vFramesize43
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "256|128|64|32"

        myinitializeV(cutter)
    End Sub

    ''' <summary>
    ''' Same presets as ToMPEG except that the low presets add "-r 15". Frame rates 15 and 7 stay
    ''' available.
    ''' </summary>
    Sub ToMKV(Optional ByVal cutter As Integer = 0)
        ToFormat = ".mkv"

        qVeryHigh = "-b 2048k  -r 30 -s 640x480 -ab 128k"
        qHigh = "-b 1024k -s 640x480 -ab 128k"
        qMedium = "-b 512k -s 320x240 -ab 128k"
        qLow = "-b 256k -s 320x240 -r 15 -ab 64k -ar 22050"
        qVeryLow = "-b 128k -s 176x144 -r 15 -ab 32k -ar 22050"
        addquality = ""

        EnableSameQuality = True
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24|15|7"
        vFramesizeCombo = vFramesize43
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "128|64|32"

        myinitializeV(cutter)
    End Sub

    ''' <summary>
    ''' Every setting except ToFormat equals ToMPEG's, so the two differ only in the extension.
    ''' </summary>
    Sub ToVOB(Optional ByVal cutter As Integer = 0)
        ToFormat = ".vob"

        qVeryHigh = "-b 2048k  -r 30 -s 640x480 -ab 128k"
        qHigh = "-b 1024k -s 640x480 -ab 128k"
        qMedium = "-b 512k -s 320x240 -ab 128k"
        qLow = "-b 256k -s 320x240 -ab 64k -ar 22050"
        qVeryLow = "-b 128k -s 176x144 -ab 32k -ar 22050"
        addquality = ""

        EnableSameQuality = True
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24"
        vFramesizeCombo = vFramesize43
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "128|64|32"

        myinitializeV(cutter)
    End Sub

    ''' <summary>
    ''' Uses 256k audio in its top two presets and offers 256 as an audio bitrate. Its Very Low
    ''' preset drops to an 11025 sample rate.
    ''' </summary>
    Sub ToMOV(Optional ByVal cutter As Integer = 0)
        ToFormat = ".mov"

        qVeryHigh = "-b 2048k  -r 30 -s 640x480 -ab 256k"
        qHigh = "-b 1024k -s 640x480 -ab 256k"
        qMedium = "-b 512k -s 320x240 -ab 128k"
        qLow = "-b 256k -s 320x240 -r 15 -ab 64k -ar 22050"
        qVeryLow = "-b 128k -s 176x144 -r 15 -ab 32k -ar 11025"
        addquality = ""

        EnableSameQuality = True
        vBitrateCombo = "4096|2048|1024|512|256|128|64|32"
        vFramerateCombo = "30|24|15|7"
        vFramesizeCombo = vFramesize43
        vAspectratioCombo = "4:3|16:9"
        aBitrateCombo = "256|128|64|32"

        myinitializeV(cutter)
    End Sub




End Module
