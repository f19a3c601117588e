' Declares the state of the main Windows Forms window, spread across the Partial class Form1. It
' holds designer controls declared WithEvents, three DirectSound device/description/buffer
' triples, an AudioVideoPlayback player, child forms and processes, and imports of Win32 timing
' functions from winmm.dll and kernel32. It also holds large numbered runs of Integer fields: 118
' G fields, 120 E fields, 78 cf fields, 135 lt fields and 101 mf fields. Every field here is
' class-level, so any other part of the Partial class Form1 can read and change it. None is given
' an initializer, so each numeric field starts at 0, each Boolean at False and each reference at
' Nothing.
Imports Microsoft.DirectX.DirectSound

Partial Public Class Form1

    Inherits System.Windows.Forms.Form
    Private a As System.Array
    Private n As Integer
    ''' <summary>
    ''' Both fields start as Nothing. A Process object holds an operating-system handle, which is
    ''' released only by Close or Dispose on that object, not by the process exiting.
    ''' </summary>
    Private pro1 As System.Diagnostics.Process
    Private pro As System.Diagnostics.Process
    Private sizefont As Single
    Private lb4size As Single
    Private iselecteddownloads As Integer
    Private webf As web
    ''' <summary>
    ''' A StreamWriter buffers text in memory, so written text reaches the file only on Flush, Close
    ''' or Dispose, or on each write if AutoFlush is True. The file stays open and may be locked
    ''' until the writer is closed.
    ''' </summary>
    Private ooWrite As System.IO.StreamWriter
    Private fs As Single
    ''' <summary>
    ''' Starts False because no initializer is given.
    ''' </summary>
    Private playingdownloads As Boolean
    ''' <summary>
    ''' At class level Dim means Private, the same as the Private fields around it. Declaring the
    ''' field does not create a form, so it stays Nothing until an instance is assigned. A form
    ''' shown modelessly with Show is disposed when it closes and cannot be shown again.
    ''' </summary>
    Dim oForm As Form4
    Private oform2 As Form7
    ''' <summary>
    ''' One As clause types all three names as Boolean, and each starts False.
    ''' </summary>
    Private listbox1selected, listbox2selected, listbox4selected As Boolean
    Dim oForm1 As Form5
    ''' <summary>
    ''' The field has the window's own type, but declaring it creates no second window; it is
    ''' Nothing until something assigns it.
    ''' </summary>
    Dim myform1 As Form1
    ''' <summary>
    ''' This is fully qualified because only the DirectSound namespace is imported at the top. An
    ''' Audio object opens its media file when it is constructed and keeps it open until Dispose is
    ''' called.
    ''' </summary>
    Private downloadmusic As Microsoft.DirectX.AudioVideoPlayback.Audio
    ''' <summary>
    ''' The field is not declared WithEvents, so its events cannot be bound with a Handles clause.
    ''' Handlers must be attached with AddHandler instead.
    ''' </summary>
    Private webbrowser11 As System.Windows.Forms.WebBrowser
    Private register As System.Windows.Forms.Form
    ''' <summary>
    ''' Class-level Dim fields are Private. The Boolean fields here start False and the Integer
    ''' fields start at 0.
    ''' </summary>
    Dim messagebox1 As Boolean
    Dim increasing As Boolean
    Dim countsa As Integer
    Dim counta As Integer
    Dim firsttimelistbox1selected As Boolean


    ''' <summary>
    ''' One As clause types both names as Integer, so both start at 0.
    ''' </summary>
    Private iselected, iselected4 As Integer ' index for listbox1, 4 
    ''' <summary>
    ''' This begins a run of 118 Private Integer fields, G2 through G119, with no G1 and no gaps.
    ''' Each starts at 0.
    ''' </summary>
    Dim G2 As Integer
    Dim G3 As Integer
    Dim G4 As Integer
    Dim G5 As Integer
    Dim G6 As Integer
    Dim G7 As Integer
    Dim G8 As Integer
    Dim G9 As Integer
    Dim G10 As Integer
    Dim G11 As Integer
    Dim G12 As Integer
    Dim G13 As Integer
    Dim G14 As Integer
    Dim G15 As Integer
    Dim G16 As Integer
    Dim G17 As Integer
    Dim G18 As Integer
    Dim G19 As Integer
    
    Dim G20 As Integer
    Dim G21 As Integer
    Dim G22 As Integer
    Dim G23 As Integer
    Dim G24 As Integer
    Dim G25 As Integer
    Dim G26 As Integer
    Dim G27 As Integer
    Dim G28 As Integer
    Dim G29 As Integer
    Dim G30 As Integer
    Dim G31 As Integer
    Dim G32 As Integer
    Dim G33 As Integer
    Dim G34 As Integer
    Dim G35 As Integer
    Dim G36 As Integer
    Dim G37 As Integer
    Dim G38 As Integer
    Dim G39 As Integer
    Dim G40 As Integer
    Dim G41 As Integer
    Dim G42 As Integer
    Dim G43 As Integer
    Dim G44 As Integer
    Dim G45 As Integer
    Dim G46 As Integer
    Dim G47 As Integer
    Dim G48 As Integer
    Dim G49 As Integer
    Dim G50 As Integer
    Dim G51 As Integer
    Dim G52 As Integer
    Dim G53 As Integer
    Dim G54 As Integer
    Dim G55 As Integer
    Dim G56 As Integer
    Dim G57 As Integer
    Dim G58 As Integer
    Dim G59 As Integer
    Dim G60 As Integer
    Dim G61 As Integer
    Dim G62 As Integer
    Dim G63 As Integer
    Dim G64 As Integer
    Dim G65 As Integer
    Dim G66 As Integer
    Dim G67 As Integer
    Dim G68 As Integer
    Dim G69 As Integer
    Dim G70 As Integer
    Dim G71 As Integer
    Dim G72 As Integer
    Dim G73 As Integer
    Dim G74 As Integer
    Dim G75 As Integer
    Dim G76 As Integer
    Dim G77 As Integer
    Dim G78 As Integer
    Dim G79 As Integer
    Dim G80 As Integer
    Dim G81 As Integer
    Dim G82 As Integer
    Dim G83 As Integer
    Dim G84 As Integer
    Dim G85 As Integer
    Dim G86 As Integer
    Dim G87 As Integer
    Dim G88 As Integer
    Dim G89 As Integer
    Dim G90 As Integer
    Dim G91 As Integer
    Dim G92 As Integer
    Dim G93 As Integer
    Dim G94 As Integer
    Dim G95 As Integer
    Dim G96 As Integer
    Dim G97 As Integer
    Dim G98 As Integer
    Dim G99 As Integer
    Dim G100 As Integer
    Dim G101 As Integer
    Dim G102 As Integer
    Dim G103 As Integer
    Dim G104 As Integer
    Dim G105 As Integer
    Dim G106 As Integer
    Dim G107 As Integer
    Dim G108 As Integer
    Dim G109 As Integer
    Dim G110 As Integer
    Dim G111 As Integer
    Dim G112 As Integer
    Dim G113 As Integer
    Dim G114 As Integer
    Dim G115 As Integer
    Dim G116 As Integer
    Dim G117 As Integer
    Dim G118 As Integer
    Dim G119 As Integer
    ''' <summary>
    ''' This is a run of 120 Private Integer fields, E1 through E120, with no gaps, each starting at
    ''' 0. The run is one longer than the G run and starts at 1 instead of 2.
    ''' </summary>
    Dim E1 As Integer
    Dim E2 As Integer
    Dim E3 As Integer
    Dim E4 As Integer
    Dim E5 As Integer
    Dim E6 As Integer
    Dim E7 As Integer
    Dim E8 As Integer
    Dim E9 As Integer
    Dim E10 As Integer
    Dim E11 As Integer
    Dim E12 As Integer
    Dim E13 As Integer
    Dim E14 As Integer
    Dim E15 As Integer
    Dim E16 As Integer
    Dim E17 As Integer
    Dim E18 As Integer
    Dim E19 As Integer
    Dim E20 As Integer

    Dim E21 As Integer
    Dim E22 As Integer
    Dim E23 As Integer
    Dim E24 As Integer
    Dim E25 As Integer
    Dim E26 As Integer
    Dim E27 As Integer
    Dim E28 As Integer
    Dim E29 As Integer
    Dim E30 As Integer
    Dim E31 As Integer
    Dim E32 As Integer
    Dim E33 As Integer
    Dim E34 As Integer
    Dim E35 As Integer
    Dim E36 As Integer
    Dim E37 As Integer
    Dim E38 As Integer
    Dim E39 As Integer
    Dim E40 As Integer
    Dim E41 As Integer
    Dim E42 As Integer
    Dim E43 As Integer
    Dim E44 As Integer
    Dim E45 As Integer
    Dim E46 As Integer
    Dim E47 As Integer
    Dim E48 As Integer
    Dim E49 As Integer
    Dim E50 As Integer
    Dim E51 As Integer
    Dim E52 As Integer
    Dim E53 As Integer
    Dim E54 As Integer
    Dim E55 As Integer
    Dim E56 As Integer
    Dim E57 As Integer
    Dim E58 As Integer
    Dim E59 As Integer
    Dim E60 As Integer
    Dim E61 As Integer
    Dim E62 As Integer
    Dim E63 As Integer
    Dim E64 As Integer
    Dim E65 As Integer
    Dim E66 As Integer
    Dim E67 As Integer
    Dim E68 As Integer
    Dim E69 As Integer
    Dim E70 As Integer
    Dim E71 As Integer
    Dim E72 As Integer
    Dim E73 As Integer
    Dim E74 As Integer
    Dim E75 As Integer
    Dim E76 As Integer
    Dim E77 As Integer
    Dim E78 As Integer
    Dim E79 As Integer
    Dim E80 As Integer
    Dim E81 As Integer
    Dim E82 As Integer
    Dim E83 As Integer
    Dim E84 As Integer
    Dim E85 As Integer
    Dim E86 As Integer
    Dim E87 As Integer
    Dim E88 As Integer
    Dim E89 As Integer
    Dim E90 As Integer
    Dim E91 As Integer
    Dim E92 As Integer
    Dim E93 As Integer
    Dim E94 As Integer
    Dim E95 As Integer
    Dim E96 As Integer
    Dim E97 As Integer
    Dim E98 As Integer
    Dim E99 As Integer
    Dim E100 As Integer
    Dim E101 As Integer
    Dim E102 As Integer
    Dim E103 As Integer
    Dim E104 As Integer
    Dim E105 As Integer
    Dim E106 As Integer
    Dim E107 As Integer
    Dim E108 As Integer
    Dim E109 As Integer
    Dim E110 As Integer
    Dim E111 As Integer
    Dim E112 As Integer
    Dim E113 As Integer
    Dim E114 As Integer
    Dim E115 As Integer
    Dim E116 As Integer
    Dim E117 As Integer
    Dim E118 As Integer
    Dim E119 As Integer
    Dim E120 As Integer
    ''' <summary>
    ''' This is a run of 78 Private Integer fields, cf2 through cf79, with no cf1, each starting at
    ''' 0.
    ''' </summary>
    Dim cf2 As Integer
    Dim cf3 As Integer
    Dim cf4 As Integer
    Dim cf5 As Integer
    Dim cf6 As Integer
    Dim cf7 As Integer
    Dim cf8 As Integer
    Dim cf9 As Integer
    Dim cf10 As Integer
    Dim cf11 As Integer
    Dim cf12 As Integer
    Dim cf13 As Integer
    Dim cf14 As Integer
    Dim cf15 As Integer
    Dim cf16 As Integer
    Dim cf17 As Integer
    Dim cf18 As Integer
    Dim cf19 As Integer
    Dim cf20 As Integer

    Dim cf21 As Integer
    Dim cf22 As Integer
    Dim cf23 As Integer
    Dim cf24 As Integer
    Dim cf25 As Integer
    Dim cf26 As Integer
    Dim cf27 As Integer
    Dim cf28 As Integer
    Dim cf29 As Integer
    Dim cf30 As Integer
    Dim cf31 As Integer
    Dim cf32 As Integer
    Dim cf33 As Integer
    Dim cf34 As Integer
    Dim cf35 As Integer
    Dim cf36 As Integer
    Dim cf37 As Integer
    Dim cf38 As Integer
    Dim cf39 As Integer
    Dim cf40 As Integer
    Dim cf41 As Integer
    Dim cf42 As Integer
    Dim cf43 As Integer
    Dim cf44 As Integer
    Dim cf45 As Integer
    Dim cf46 As Integer
    Dim cf47 As Integer
    Dim cf48 As Integer
    Dim cf49 As Integer
    Dim cf50 As Integer
    Dim cf51 As Integer
    Dim cf52 As Integer
    Dim cf53 As Integer
    Dim cf54 As Integer
    Dim cf55 As Integer
    Dim cf56 As Integer
    Dim cf57 As Integer
    Dim cf58 As Integer
    Dim cf59 As Integer
    Dim cf60 As Integer
    Dim cf61 As Integer
    Dim cf62 As Integer
    Dim cf63 As Integer
    Dim cf64 As Integer
    Dim cf65 As Integer
    Dim cf66 As Integer
    Dim cf67 As Integer
    Dim cf68 As Integer
    Dim cf69 As Integer
    Dim cf70 As Integer
    Dim cf71 As Integer
    Dim cf72 As Integer
    Dim cf73 As Integer
    Dim cf74 As Integer
    Dim cf75 As Integer
    Dim cf76 As Integer
    Dim cf77 As Integer
    Dim cf78 As Integer
    Dim cf79 As Integer
    ''' <summary>
    ''' This is a run of 135 Private Integer fields, lt2 through lt136, with no lt1, each starting
    ''' at 0.
    ''' </summary>
    Dim lt2 As Integer
    Dim lt3 As Integer
    Dim lt4 As Integer
    Dim lt5 As Integer
    Dim lt6 As Integer
    Dim lt7 As Integer
    Dim lt8 As Integer
    Dim lt9 As Integer
    Dim lt10 As Integer
    Dim lt11 As Integer
    Dim lt12 As Integer
    Dim lt13 As Integer
    Dim lt14 As Integer
    Dim lt15 As Integer
    Dim lt16 As Integer
    Dim lt17 As Integer
    Dim lt18 As Integer
    Dim lt19 As Integer
    Dim lt20 As Integer

    Dim lt21 As Integer
    Dim lt22 As Integer
    Dim lt23 As Integer
    Dim lt24 As Integer
    Dim lt25 As Integer
    Dim lt26 As Integer
    Dim lt27 As Integer
    Dim lt28 As Integer
    Dim lt29 As Integer
    Dim lt30 As Integer
    Dim lt31 As Integer
    Dim lt32 As Integer
    Dim lt33 As Integer
    Dim lt34 As Integer
    Dim lt35 As Integer
    Dim lt36 As Integer
    Dim lt37 As Integer
    Dim lt38 As Integer
    Dim lt39 As Integer
    Dim lt40 As Integer
    Dim lt41 As Integer
    Dim lt42 As Integer
    Dim lt43 As Integer
    Dim lt44 As Integer
    Dim lt45 As Integer
    Dim lt46 As Integer
    Dim lt47 As Integer
    Dim lt48 As Integer
    Dim lt49 As Integer
    Dim lt50 As Integer
    Dim lt51 As Integer
    Dim lt52 As Integer
    Dim lt53 As Integer
    Dim lt54 As Integer
    Dim lt55 As Integer
    Dim lt56 As Integer
    Dim lt57 As Integer
    Dim lt58 As Integer
    Dim lt59 As Integer
    Dim lt60 As Integer
    Dim lt61 As Integer
    Dim lt62 As Integer
    Dim lt63 As Integer
    Dim lt64 As Integer
    Dim lt65 As Integer
    Dim lt66 As Integer
    Dim lt67 As Integer
    Dim lt68 As Integer
    Dim lt69 As Integer
    Dim lt70 As Integer
    Dim lt71 As Integer
    Dim lt72 As Integer
    Dim lt73 As Integer
    Dim lt74 As Integer
    Dim lt75 As Integer
    Dim lt76 As Integer
    Dim lt77 As Integer
    Dim lt78 As Integer
    Dim lt79 As Integer
    Dim lt80 As Integer
    Dim lt81 As Integer
    Dim lt82 As Integer
    Dim lt83 As Integer
    Dim lt84 As Integer
    Dim lt85 As Integer
    Dim lt86 As Integer
    Dim lt87 As Integer
    Dim lt88 As Integer
    Dim lt89 As Integer
    Dim lt90 As Integer
    Dim lt91 As Integer
    Dim lt92 As Integer
    Dim lt93 As Integer
    Dim lt94 As Integer
    Dim lt95 As Integer
    Dim lt96 As Integer
    Dim lt97 As Integer
    Dim lt98 As Integer
    Dim lt99 As Integer
    Dim lt100 As Integer

    Dim lt101 As Integer
    Dim lt102 As Integer
    Dim lt103 As Integer
    Dim lt104 As Integer
    Dim lt105 As Integer
    Dim lt106 As Integer
    Dim lt107 As Integer
    Dim lt108 As Integer
    Dim lt109 As Integer
    Dim lt110 As Integer
    Dim lt111 As Integer
    Dim lt112 As Integer
    Dim lt113 As Integer
    Dim lt114 As Integer
    Dim lt115 As Integer
    Dim lt116 As Integer
    Dim lt117 As Integer
    Dim lt118 As Integer
    Dim lt119 As Integer
    Dim lt120 As Integer
    Dim lt121 As Integer
    Dim lt122 As Integer
    Dim lt123 As Integer
    Dim lt124 As Integer
    Dim lt125 As Integer
    Dim lt126 As Integer
    Dim lt127 As Integer
    Dim lt128 As Integer
    Dim lt129 As Integer
    Dim lt130 As Integer
    Dim lt131 As Integer
    Dim lt132 As Integer
    Dim lt133 As Integer
    Dim lt134 As Integer
    Dim lt135 As Integer
    Dim lt136 As Integer
    ''' <summary>
    ''' This is a run of 101 Private Integer fields, mf2 through mf102, with no mf1, each starting
    ''' at 0.
    ''' </summary>
    Dim mf2 As Integer
    Dim mf3 As Integer
    Dim mf4 As Integer
    Dim mf5 As Integer
    Dim mf6 As Integer
    Dim mf7 As Integer
    Dim mf8 As Integer
    Dim mf9 As Integer
    Dim mf10 As Integer
    Dim mf11 As Integer
    Dim mf12 As Integer
    Dim mf13 As Integer
    Dim mf14 As Integer
    Dim mf15 As Integer
    Dim mf16 As Integer
    Dim mf17 As Integer
    Dim mf18 As Integer
    Dim mf19 As Integer
    Dim mf20 As Integer

    Dim mf21 As Integer
    Dim mf22 As Integer
    Dim mf23 As Integer
    Dim mf24 As Integer
    Dim mf25 As Integer
    Dim mf26 As Integer
    Dim mf27 As Integer
    Dim mf28 As Integer
    Dim mf29 As Integer
    Dim mf30 As Integer
    Dim mf31 As Integer
    Dim mf32 As Integer
    Dim mf33 As Integer
    Dim mf34 As Integer
    Dim mf35 As Integer
    Dim mf36 As Integer
    Dim mf37 As Integer
    Dim mf38 As Integer
    Dim mf39 As Integer
    Dim mf40 As Integer
    Dim mf41 As Integer
    Dim mf42 As Integer
    Dim mf43 As Integer
    Dim mf44 As Integer
    Dim mf45 As Integer
    Dim mf46 As Integer
    Dim mf47 As Integer
    Dim mf48 As Integer
    Dim mf49 As Integer
    Dim mf50 As Integer
    Dim mf51 As Integer
    Dim mf52 As Integer
    Dim mf53 As Integer
    Dim mf54 As Integer
    Dim mf55 As Integer
    Dim mf56 As Integer
    Dim mf57 As Integer
    Dim mf58 As Integer
    Dim mf59 As Integer
    Dim mf60 As Integer
    Dim mf61 As Integer
    Dim mf62 As Integer
    Dim mf63 As Integer
    Dim mf64 As Integer
    Dim mf65 As Integer
    Dim mf66 As Integer
    Dim mf67 As Integer
    Dim mf68 As Integer
    Dim mf69 As Integer
    Dim mf70 As Integer
    Dim mf71 As Integer
    Dim mf72 As Integer
    Dim mf73 As Integer
    Dim mf74 As Integer
    Dim mf75 As Integer
    Dim mf76 As Integer
    Dim mf77 As Integer
    Dim mf78 As Integer
    Dim mf79 As Integer
    Dim mf80 As Integer
    Dim mf81 As Integer
    Dim mf82 As Integer
    Dim mf83 As Integer
    Dim mf84 As Integer
    Dim mf85 As Integer
    Dim mf86 As Integer
    Dim mf87 As Integer
    Dim mf88 As Integer
    Dim mf89 As Integer
    Dim mf90 As Integer
    Dim mf91 As Integer
    Dim mf92 As Integer
    Dim mf93 As Integer
    Dim mf94 As Integer
    Dim mf95 As Integer
    Dim mf96 As Integer
    Dim mf97 As Integer
    Dim mf98 As Integer
    Dim mf99 As Integer
    Dim mf100 As Integer
    Dim mf101 As Integer
    Dim mf102 As Integer
    ''' <summary>
    ''' A Single is a 32-bit float holding about 7 significant digits. Values such as 0.1 are stored
    ''' only approximately, so testing two Singles for exact equality can fail.
    ''' </summary>
    Private newbf As Single
    Private bfold As Single
    ''' <summary>
    ''' This is the first of three parallel triples: a DirectSound Device, a BufferDescription and a
    ''' SecondaryBuffer. A SecondaryBuffer is created against a Device using a BufferDescription, so
    ''' a buffer cannot exist before its device. A Device also needs SetCooperativeLevel called with
    ''' a window before it plays.
    ''' </summary>
    Private DSDev As Device
    ''' <summary>
    ''' The description's flags decide which controls the created buffer allows, such as volume or
    ''' frequency changes. A control whose flag was not set cannot be used on that buffer.
    ''' </summary>
    Private BufferDesc As BufferDescription
    ''' <summary>
    ''' In Managed DirectX a buffer's Volume is in hundredths of a decibel, from -10000 (silent) to
    ''' 0 (full). For example, a Volume of -600 plays 6 dB quieter.
    ''' </summary>
    Private TheSound As SecondaryBuffer
    ''' <summary>
    ''' This second triple, and the third below it, can each hold an independent device and buffer.
    ''' Sounds in different buffers can therefore play or stop separately.
    ''' </summary>
    Private DSDev1 As Device
    Private BufferDesc1 As BufferDescription
    Private TheSound1 As SecondaryBuffer
    Private DSDev2 As Device
    Private BufferDesc2 As BufferDescription
    Private TheSound2 As SecondaryBuffer
    ''' <summary>
    ''' One As clause types both names as Integer.
    ''' </summary>
    Private sumtest, counta1 As Integer
    ''' <summary>
    ''' timeGetTime returns the milliseconds since Windows started as an unsigned 32-bit count.
    ''' Declared As Integer, that count reads as a signed value: it turns negative after 2^31 ms
    ''' (about 24.8 days) and wraps to 0 after 2^32 ms (about 49.7 days).
    ''' </summary>
    Declare Function timeGetTime Lib "winmm.dll" () As Integer
    ''' <summary>
    ''' timeBeginPeriod raises the system-wide timer resolution to the given number of milliseconds.
    ''' This affects how closely Sleep and timeGetTime follow real time.
    ''' </summary>
    Declare Function timeBeginPeriod Lib "winmm.dll" (ByVal uPeriod As Integer) As Integer
    ''' <summary>
    ''' Each timeEndPeriod must pass the same value as an earlier timeBeginPeriod. Unmatched calls
    ''' leave the raised resolution in force.
    ''' </summary>
    Declare Function timeEndPeriod Lib "winmm.dll" (ByVal uPeriod As Integer) As Integer
    ''' <summary>
    ''' Sleep blocks the calling thread for at least the given number of milliseconds. With the
    ''' default timer resolution of about 15.6 ms, Sleep(5) can take close to 16 ms; after
    ''' timeBeginPeriod(1) it can end nearer 5 ms. If Sleep is called on the UI thread, the form
    ''' cannot repaint or respond while it waits.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" (ByVal uDuration As Integer)
    ''' <summary>
    ''' In VB.NET one As clause types every name in the list, so StartTime and NextFrameTime are
    ''' both Long (64-bit), wide enough for the 32-bit count that timeGetTime returns.
    ''' </summary>
    Dim StartTime, NextFrameTime As Long
    Dim song As Integer
    ''' <summary>
    ''' One As clause types both names as Integer.
    ''' </summary>
    Dim mbytes, test As Integer
    Dim stopflag As Boolean


    ''' <summary>
    ''' Declaring controls WithEvents lets handler methods bind to them with Handles clauses.
    ''' Assigning a new object to such a field moves those handlers to the new object automatically.
    ''' </summary>
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can touch
    ''' controls directly. No Tick fires while that thread is busy or blocked.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other Windows Forms timers here, this timer ticks only while Enabled is True and
    ''' its Interval is above 0.
    ''' </summary>
    Friend WithEvents deletetimer As System.Windows.Forms.Timer
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' On a ListBox, SelectedIndex is -1 when no item is selected. Reading SelectedItem in that
    ''' state returns Nothing.
    ''' </summary>
    Friend WithEvents Downloadbox As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Starts False because no initializer is given.
    ''' </summary>
    Dim form4launch As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file. After Cancel,
    ''' FileName keeps whatever value it had before.
    ''' </summary>
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnStop As System.Windows.Forms.Button
    ''' <summary>
    ''' A TrackBar's Value always lies between Minimum and Maximum. Setting Value outside that range
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' MainMenu is the older menu class. It appears on the window only when it is assigned to the
    ''' form's Menu property.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' One As clause types both names as Short, a 16-bit type from -32768 to 32767. With default
    ''' overflow checking, 32767 + 1 stored in a Short raises an OverflowException.
    ''' </summary>
    Dim CurPos, CurPosPrevious As Short

End Class
