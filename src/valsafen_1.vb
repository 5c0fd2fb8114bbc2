Imports System
Imports Microsoft.Win32
Imports ChartDirector
Imports System.Management
Imports System.Configuration.Install

''' <summary>
''' Shared state for the whole program: live acquisition values, their file_ copies for a saved or
''' loaded run, the single form instances, start-up, and a block interval lookup. Arrays declared
''' (8) have nine slots, 0 to 8, and those declared (8, 1) are nine by two.
''' </summary>
Module valsafen_1

    ''' <summary>
    ''' Declared without a type, so it is an Object.
    ''' </summary>
    Public a1 'throwaway variable
    Public inpstr As String 'stores characters used in numeric keypad input form
    Public allfailures_red As Integer 'red failures detected in current buffer or loaded data file
    Public allfailures_orange As Integer 'orange failures detected in current buffer or loaded data file

    'A/D processing variables
    Public ad_er As Integer 'general error reporting
    Public ad_sno As Long 'number of serial read() calls
    Public ad_nsm As Long 'number of samples successfully read on last read() call
    ''' <summary>
    ''' These arrays have no size until ReDim. Before that they are Nothing, and indexing them
    ''' throws NullReferenceException.
    ''' </summary>
    Public ad_bufr() As Integer 'buffer for true binary data read from /dev/ad104
    Public ad_val1 As Single 'temp value
    Public ad_val2 As Single 'temp value
    Public ad_sum1 As Single 'temp value
    Public ad_sum2 As Single 'temp value
    ''' <summary>
    ''' Module-level, so every routine shares this counter. A loop that uses it and calls another
    ''' routine that also loops on it will have its count changed underneath it.
    ''' </summary>
    Public i As Integer 'general for loop counter
    Public ad_chlst() As Integer 'list of channels to sample
    Public ad_gnlst() As Integer 'list of gain indexes
    Public ad_UNREAD As Integer 'read buffer counter

    Public name_ch1 As String 'names for the channel display properties array
    Public name_ch2 As String
    Public name_ch3 As String
    Public name_ch4 As String
    Public name_ch5 As String
    Public name_ch6 As String
    Public name_ch7 As String
    Public name_ch8 As String
    Public not_started As Boolean 'flags whether sample has best 1st sample taken
    Public still_triggered As Integer 'flags whether sample is still triggered
    Public adb As Integer 'a2d buffer counter
    Public tmst As DateTime
    Public tmdiff As DateTime
    Public tmdiffmsecs As Long

    Public save_mode As Short 'general setting stating whether to save data to file or wait in memory for trigger
    Public file_saveoption As Integer 'transferred automatically from aplan1 save_option
    Public file_savemode As Short '0 means save all data, 1 means save active data only (alarms set)
    Public file_trigdel As Integer 'trigger delay in sech
    Public file_logchan1 As Boolean
    Public file_logchan2 As Boolean
    Public file_logchan3 As Boolean
    Public file_logchan4 As Boolean
    Public file_logchan5 As Boolean
    Public file_logchan6 As Boolean
    Public file_logchan7 As Boolean
    Public file_logchan8 As Boolean
    Public file_adsnum As Long
    Public file_swvwersion As Single

    'failure counters
    Public file_allfailuresred As Integer
    Public file_allfailuresorange As Integer

    Public disp_arcnomax As Integer 'total number of arc block buffers for current file
    ''' <summary>
    ''' A Single cannot hold 1.1 exactly, so compare versions with a tolerance or as text.
    ''' </summary>
    Public sw_version As Single = 1.1
    Public purchase_date As String = "01/01/2006"
    Public lastcal_date As String = "01/01/2006"
    Public nextcal_date As String = "01/01/2007"
    Public serial_num As String = "UK/060001"

    ''' <summary>
    ''' Each form is one shared instance, created when this module is first used. Hiding and showing
    ''' the same instance keeps its control values between uses.
    ''' </summary>
    Public form_main As frm_main = New frm_main 'the main valsafen form 
    Public form_configure As frm_configure1 = New frm_configure1 'the configure form

    Public form_status As frm_status = New frm_status 'the status(processing) form
    Public form_procdone As frm_proccomplete = New frm_proccomplete 'end of procedure/save form
    Public form_setalarms As frm_setalarms = New frm_setalarms 'the alarms from
    Public form_advancedconfig As frm_advancedconfig = New frm_advancedconfig 'advanced configuration properties
    Public form_configchans As frm_configchans = New frm_configchans 'config channel display properties etc
    Public form_analysis1 As frm_analysis1 = New frm_analysis1 'file analysis screen
    Public form_filemanagement As frm_filemangement = New frm_filemangement 'independent file renaming/deleting/cleanup screen
    Public form_fileprocsummary As frm_fileprocsummary = New frm_fileprocsummary 'file/process summary
    Public form_start As frm_start = New frm_start 'startup display form
    Public form_keybd As frm_keybd = New frm_keybd 'numeric keypad form
    Public form_dataexport As frm_dataexport = New frm_dataexport 'Data export form

    'variables for individual textbox inputs using alphanumeric keypad
    Public txtbox_curspos As Short = 0   'specialised text cursor used for specific textboxes
    ''' <summary>
    ''' A Short assigned True holds -1, not 1, so compare it with True or nonzero.
    ''' </summary>
    Public caps_on As Short = True     'flags whether caps or lower case field is reqd when using alphanumeric keypad
    Public procedure_name As String = "PROCEDURE1"       'welding procedure name string used on main form
    Public operator_name As String = ""       'welding operator name string used on main form
    Public refno_str As String = ""  'reference no string used on main form
    Public description_str As String = ""  'description string used on main form
    Public date_started As String = " "
    Public time_started As String = " "
    Public date_completed As String = " "
    Public time_completed As String = " "
    Public duration As Long = 0     'duration in secs stored as a long value

    'variable for launching setup box from either configure1 or welding procedure dialog
    Public edit_type As Short = 0  'if 0 then launched from config1 form, if 1 then launch from procedure dialog    
    'format is configured so that weld_length2 = weld_length1/1000 for calcs= sampling rate * no of channels
    Public weld_length As Single = 1 'length of weld in metres
    Public weld_lengthstr As String = "1"

    ''' <summary>
    ''' do_initialise sets this to True or False, stored as -1 or 0. Test it against True, False or
    ''' nonzero, never against 1.
    ''' </summary>
    Public no_hardware As Integer = 0      'flags whether just running in testbench/simulate mode or with hardware
    ''' <summary>
    ''' Nine channel slots, 0 to 8, by two columns. The arc counters below keep only the two
    ''' columns.
    ''' </summary>
    Public failures_red(8, 1) As Integer 'failure counters
    Public failures_orange(8, 1) As Integer
    Public failures_redarc(1) As Integer
    Public failures_orangearc(1) As Integer
    Public total_failures_red(8) As Integer 'total number of red failures
    Public total_failures_orange(8) As Integer 'total number of orange failures
    Public block_count As Integer = 0          'counts number of data blocks sampled

    'Global global processing variables - results variable are saved with each data file These are SCFH values
    Public proc_done As Short = 0              'flag indicating that a weld/cutting process has started

    'Global configure variables - these are transferred automatically from form_configure
    Public gain_ch1 As Single = 200            'gain of channel 1
    Public gain_ch2 As Single = 2000            'gain of channel 2
    Public gain_ch3 As Single = 50           'gain of channel 3
    Public gain_ch4 As Single = 20            'gain of channel 4
    Public gain_ch5 As Single = 20            'gain of channel 5
    Public gain_ch6 As Single = 20            'gain of channel 6
    Public gain_ch7 As Single = 20            'gain of channel 7
    Public gain_ch8 As Single = 20             'gain of channel 8

    'Global configure variables - these are transferred automatically from form_configure
    Public offset_ch1 As Single = 0            'offset of channel 1  
    Public offset_ch2 As Single = 0            'offset of channel 2
    Public offset_ch3 As Single = 0            'offset of channel 3
    Public offset_ch4 As Single = 0            'offset of channel 4
    Public offset_ch5 As Single = 0            'offset of channel 5
    Public offset_ch6 As Single = 0            'offset of channel 6
    Public offset_ch7 As Single = 0            'offset of channel 7
    Public offset_ch8 As Single = 0            'offset of channel 8

    Public new_arc As Integer = 0
    Public proc_editmode As Integer = 0        'flags whether edit viewing or measuring
    '---------------------------------------------------------------------------------------
    'defaults used when no other com file is present only
    '---------------------------------------------------------------------------------------
    Public firsttimein As Boolean = True 'flags whether first time in
    Public welding_proc As Integer = 1        'denotes welding process type, 1 - tig, is default
    ''' <summary>
    ''' Also holds -1 rather than 1, for the same reason.
    ''' </summary>
    Public default_load As Short = True       'flags whether to save new defaults
    Public block_size As Integer = 1024       'number of data items per block per sec (includes 5% over-sampling)
    Public sample_rate As Long = 20000        ' - this can read 1 to 100000 - user input freq in Hz
    Public srate As Short = 4              'Index into sampling frequency table
    Public srate_freq As Long = 20000         ' - read from srate table
    Public blk_interval As Short = 0          'Index into sampling table
    Public block_interval_real As Integer = 0  'block interval, used in display graphs
    Public trig_chan As Integer = 10          'trigger channel - channel 10 is trigger channel
    Public trig_lev1 As Single = 5            'used to define triggering parameters - is as a percentage of  max voltage
    Public trig_lev2 As Single = 20           'number of samples above or below trigger level for it to be activated
    Public trig_delay As Single = 0

    'denotes default variables used to form a file name
    Public chan_gain() As Single = {100, 100, 500, 25, 100, 100, 100, 100, 100}
    Public chan_offset(8) As Single

    Public chan_alarm1min(8) As Single 'denotes minimum alarm condition based on mean value(1secresultsmean)
    ''' <summary>
    ''' For slots 1 to 3 the first limit is above the second: 25 against 23, 140 against 130, 7.5
    ''' against 7. file_alarm1max and file_alarm2max start with the same values.
    ''' </summary>
    Public chan_alarm1max() As Single = {100, 25, 140, 7.5, 100, 100, 100, 100, 100} 'denotes maximum alarm condition based on mean value(1secresultsmean)
    Public chan_alarm2min(8) As Single 'denotes minimum alarm condition based on mean value(1secresultsmean)
    Public chan_alarm2max() As Single = {100, 23, 130, 7, 100, 100, 100, 100, 100} 'denotes maximum alarm condition based on mean value(1secresultsmean)

    Public alarm_chan(8) As Integer 'denotes whether alarms can be defined/set
    '0 means no alarms set, 1 means overall = 1 sec values, 2 means overall = waveform values
    Public save_option As Integer = 1 'denotes whether all values are saved or just saved for active channels
    '0 means save data for all channels regardless of whether alarms are set, =1 saves active channels only
    Public tlev1 As Integer = 5  'trigger level in volts for channel 1
    Public tlev2 As Integer = 4  'trigger level in amps for channel 2
    Public trig_del As Integer = 0 'default trigger delay in secs   

    Public mean_chan(8) As Single 'denotes min value for a channel calc within tran_buffers any one buffer over 1 sec, in v/i values
    Public rms_chan(8) As Single 'denotes min value for a channel calc within tran_buffers any one buffer over 1 sec, in v/i values
    Public mean_proc(8) As Single 'denotes min value for a channel calc within tran_buffers all buffers over 1 sec, in scfh values
    Public rms_proc(8) As Single 'denotes min value for a channel calc within tran_buffers all buffers over 1 sec, in scfh values
    '---------------------------------------------------------------------------------------
    'global overall process variables - used in individaual file analysis (calculated from the max/min 3 values for each channel, then
    'averaged across all three values) and the overall processing
    '---------------------------------------------------------------------------------------
    Public pklev_proc(8) As Single  'denotes max value - scfh values
    Public bklev_proc(8) As Single  'denotes min value - scfh values
    Public pktime_proc(8) As Single 'denotes time stamp position of max value in mmss format
    Public bktime_proc(8) As Single 'denotes time stamp position of min value in mmss format
    '12000 buffer data for ch1 (displayed) then for ch2 etc
    Public pkchan(8) As Single  'denotes max value - v/i values
    Public bkchan(8) As Single  'denotes min value - v/i values
    Public pktime(8) As Single 'denotes time stamp position of max value in mmss format
    Public bktime(8) As Single 'denotes time stamp position of min value in mmss format


    'Global file processing variables - these are transferred here from the acclist file ASAP after save
    'processinfo data

    Public file_sratefreq As Long = 20000        'sampling frequency in Hz
    Public file_weldingproc As Integer = 1        'denotes welding process type, 1 - tig, 0 - MIG - should be  stored in process info struct
    Public file_blocksize As Integer = 1024       'denotes data items per block per sec (includes 5% over-sampling)
    Public file_srate As Short = 4              'Index into sampling frequency table

    Public file_blkinterval As Short = 0          'Index into sampling table
    Public file_trigchan As Integer = 10      'trigger channel - channel 10 is trigger channel
    Public file_tlev1 As Integer 'trigger level in 
    Public file_tlev2 As Integer 'trigger level in 
    Public file_triglev1 As Single = 5        'used to define triggering parameters - is as a percentage of  max voltage
    Public file_triglev2 As Single = 20       'number of samples above or below trigger level for it to be activated
    Public file_trigdelay As Single = 0 'save as structure in .com file
    'variable defines whether particular channels are to be logged/displayed
    Public file_chlog() As Boolean = {True, True, True, True, False, False, False, False, False}
    'transferred automatically from channel configuration display properties settings
    Public file_chname1 As String = "ARC VOLTAGE"
    Public file_chname2 As String = "ARC CURRENT"
    Public file_chname3 As String = "WIRE FEED"
    Public file_chname4 As String = "CHANNEL 4"
    Public file_chname5 As String = "CHANNEL 5"
    Public file_chname6 As String = "CHANNEL 6"
    Public file_chname7 As String = "CHANNEL 7"
    Public file_chname8 As String = "CHANNEL 8"
    'serial number taken from appended machineinfo data
    Public file_serialnum As String = ""
    'calibration date
    Public file_lastcaldate As String = ""
    'next calibration date
    Public file_nextcaldate As String = ""
    'purchase date
    Public file_purchasedate As String = ""
    'welding procedure name string
    Public file_procedurename As String = "PROCEDURE1"
    'welding operator name string 
    Public file_operatorname As String = ""
    'reference no string
    Public file_refnostr As String = ""
    'valsafen description string
    Public file_descriptionstr As String = ""
    Public file_datestarted As String = " "
    Public file_timestarted As String = " "
    Public file_datecompleted As String = " "
    Public file_timecompleted As String = " "
    'number of channels to log
    Public file_numchans As Integer = 3

    '----------------------------------
    'Config transferred properties
    'gain and offset values for each channel
    Public file_gainch1 As Single = 200            'gain of channel 1
    Public file_gainch2 As Single = 2000            'gain of channel 2
    Public file_gainch3 As Single = 50           'gain of channel 3
    Public file_gainch4 As Single = 20            'gain of channel 4
    Public file_gainch5 As Single = 20            'gain of channel 5
    Public file_gainch6 As Single = 20            'gain of channel 6
    Public file_gainch7 As Single = 20            'gain of channel 7
    Public file_gainch8 As Single = 20             'gain of channel 8

    'Global configure variables - these are transfered automatically from form_configure
    Public file_offsetch1 As Single = 0            'offset of channel 1  
    Public file_offsetch2 As Single = 0            'offset of channel 2
    Public file_offsetch3 As Single = 0            'offset of channel 3
    Public file_offsetch4 As Single = 0            'offset of channel 4
    Public file_offsetch5 As Single = 0            'offset of channel 5
    Public file_offsetch6 As Single = 0            'offset of channel 6
    Public file_offsetch7 As Single = 0            'offset of channel 7
    Public file_offsetch8 As Single = 0            'offset of channel 8

    'standard channel names used for channel display properties if loading older files
    Public chan_name1 As String = "ARC VOLTAGE"
    Public chan_name2 As String = "ARC CURRENT"
    Public chan_name3 As String = "WIRE FEED"
    Public chan_name4 As String = "CHANNEL 4"
    Public chan_name5 As String = "CHANNEL 5"
    Public chan_name6 As String = "CHANNEL 6"
    Public chan_name7 As String = "CHANNEL 7"
    Public chan_name8 As String = "CHANNEL 8"

    Public file_filecomment As String = " "    'filecomment string
    Public file_duration As Long = 0           'duration in secs stored as a long value
    Public file_totalarcduration As Single = 0  'total arc duration in secs
    Public file_weldlength As Single = 0    'total length of weld in metres
    Public file_arcenergy As Single = 0 'total arc energy in kilojoules
    Public file_heatinput As Single = 0    'heat input based on above values
    Public file_failuresred(8, 1) As Integer                'failures counter
    Public file_failuresorange(8, 1) As Integer                'failures
    Public file_failuresredarc(1) As Integer 'red arc failures counter
    Public file_failuresorangearc(1) As Integer 'orange arc failures counter
    Public file_totalfailuresred(8) As Integer 'total red failures
    Public file_totalfailuresorange(8) As Integer 'total orange failures

    'The next variables are not stored as process variables not calculated during acquisition but are calculated in the desktop
    Public file_blockcount As Integer = 0          'counts number of data blocks sampled

    Public file_alarmson(8) As Integer

    '---------------------
    'alarms flags
    Public file_alarm1min(8) As Single 'denotes minimum alarm condition based on mean value(1secresultsmean)
    Public file_alarm1max() As Single = {100, 25, 140, 7.5, 100, 100, 100, 100, 100} 'denotes maximum alarm condition based on mean value(1secresultsmean)
    Public file_alarm2min(8) As Single 'denotes minimum alarm condition based on mean value(1secresultsmean)
    Public file_alarm2max() As Single = {100, 23, 130, 7, 100, 100, 100, 100, 100} 'denotes maximum alarm condition based on mean value(1secresultsmean)

    'data buffers with trans_buffers(xminutes, 8channels, 4097 data items)
    Public file_transbuffers(9, 7, 4096) As Single
    ''' <summary>
    ''' 8 by 4097 Singles, 32,776 values: one row per channel 0 to 7, items 0 to 4096. onesec_buffer
    ''' has the same shape.
    ''' </summary>
    Public file_onesecbuffer(7, 4096) As Single                'seconds data combined into one, data items averaged

    'pre-calculated mean, rms and mean pklev and bklevel results displayed and stored to seperate file
    'mean and rms values for each channels, estimate accuracy of results, percentage etc
    Public file_meandata(8, 1) As Single
    Public file_rmsdata(8, 1) As Single
    'calculated mean pk/bk level and time for above 1 hour and 1 sec results
    Public file_meanpklev(8, 1) As Single
    Public file_meanbklev(8, 1) As Single
    Public file_meanpktime(8, 1) As Single
    Public file_meanbktime(8, 1) As Single
    '===================================================================================
    'arc variable section to store arc only mean, rms, pklev, bklev, pktime and bktime
    '===================================================================================
    Public file_meanarc(8, 1) As Single
    Public file_rmsarc(8, 1) As Single
    Public file_meanarcpklev(8, 1) As Single
    Public file_meanarcbklev(8, 1) As Single
    Public file_meanarcpktime(8, 1) As Single
    Public file_meanarcbktime(8, 1) As Single
    Public file_dblockcount(1) As Integer
    Public file_arcduration(1) As Long
    Public file_arcdurationreal(1) As Single
    Public file_totalarc_duration As Single = 0
    Public file_hifactor As Single = 0.8                     'facto = 1 for mig, 0.75 for tig

    Public file_finalcomment As String = " "            'final comment string 
    Public file_arccount As Integer = 0             'total number of arcs detected
    Public file_seccount As Long = 0                'total number of sec total for process

    'denots whether particular process is pulsed or ac (used for heat input calculations)
    Public file_processpulsed As Integer = 0
    Public file_processac As Integer = 0

    'Arrays of values holding post-processed minimums for each data channel
    Public file_meanproc(8) As Single 'denotes min value for a channel calc within file_tran_buffers any one buffer over 1 sec, in v/i values
    Public file_rmsproc(8) As Single 'denotes min value for a channel calc within file_tran_buffers any one buffer over 1 sec, in v/i values
    '12000 buffer data for ch1 (displayed) then for ch2 etc
    Public file_pklevproc(8) As Single  'denotes max value
    Public file_bklevproc(8) As Single  'denotes min value
    Public file_pktimeproc(8) As Single 'denotes time stamp position of max value in mmss format
    Public file_bktimeproc(8) As Single 'denotes time stamp position of min value in mmss format
    'denotes whether alarm of a file has been selected
    Public file_alarmchan(8) As Short 'array used to store flags which state whether alarm off, alarm1 set, alarm2 set
    '0 means alarm off, 1 means overall = 1 sec values, 2 means overall = waveform values
    'file overall results values - these are transfered automatically from form_processresults screen
    'Associates a pseudo "error" value and "colour" with each channel overall statistical value
    Public file_meanchan(8, 1) As Single 'results values for the overall mean

    'widths based on type of weld
    'Global display and processing variables
    Public aview_mode As Integer = 1        'defines which channels to view giving individual and overall results
    Public aview_mode_selected As Integer = 1   'temp variable used to define focused channel: (used alot) - stores which view button was pressed last
    Public file_viewgraphmode As Boolean = False      'denotes whether combined graph mode or spectral waveform mode
    Public file_sdsum(8, 1) As Single  'sigma delta values for the sum total of all values (memory intensive)
    Public file_sdarc(8, 1) As Single  'sigma delta values for the arc values only
    Public file_sdproc(8) As Single    'sigma delta values for the sum total of all values (memory intensive)
    Public file_sdasum(8) As Single    'sigma delta values for the arc values only


    '===================================================================================
    'seperate variables used for displaymode
    'global display variables; arc no and 1 sec block no
    Public disp_arcno As Integer = 1
    Public disp_replaymode As Integer = 0         ' 1 when file opened in replay mode
    Public disp_blockno As Integer = 0            'denotes particular data block being displayed
    Public disp_block As Integer = 0              'denotes particular data block being displayed
    Public arc_block As Integer = 0
    Public disp_blkmax As Short = 0               'denotes the number of blocks available for display
    Public disp_blockmax As Integer = 0           'denotes number of blocks to be sampled
    Public disp_arcmax As Integer = 0             'denotes the total number of arcs
    Public disp_rightdir As Boolean = True         'denotes display moving direction from left to right
    Public autoreplay As Short = 0                '0 means do not autoreplay, 1 means autoreplay

    'seperate variables used for selected_block (when file loaded)
    'global selected variables; arc no and 1 sec block no
    Public selected_arcno As Integer = 1
    Public selected_blockno As Integer = 0
    Public selected_arcblock As Integer = 0
    Public file_loaded As Short = 0           'sets an appropriate flag to 1 when a process file is loaded sucessfully into active_buffers
    Public file_viewchans5to8 As Short = 0        'denotes whether viewing channels either 1 to 4 or 5 to 8 in loaded file
    Public file_chans5to8logd As Short = 0        'denotes whether channel 5 or higher have been logged in a loaded process file
    Public memfull_flag As Short = 0          'flags that memory is full
    Public log_chan() As Integer = {0, 1, 1, 0, 0, 0, 0, 0, 0}             '0 - do not log this channel, 1- log this channel - overrides alarms selection
    ''' <summary>
    ''' do_initialise resets these to the same pattern, with only slots 1 to 3 on.
    ''' </summary>
    Public alarms_on() As Boolean = {False, True, True, True, False, False, False, False, False}
    Public log_chan1 As Boolean = True    'flags whether channel is to be logged (data saved to disk)
    Public log_chan2 As Boolean = True    'flags whether channel is to be logged (data saved to disk)
    Public log_chan3 As Boolean = True    'flags whether channel is to be logged (data saved to disk)
    Public log_chan4 As Boolean = False    'flags whether channel is to be logged (data saved to disk)
    Public log_chan5 As Boolean = False    'flags whether channel is to be logged (data saved to disk)
    Public log_chan6 As Boolean = False    'flags whether channel is to be logged (data saved to disk)
    Public log_chan7 As Boolean = False    'flags whether channel is to be logged (data saved to disk)
    Public log_chan8 As Boolean = False    'flags whether channel is to be logged (data saved to disk)

    'global processing variables - results variable are saved with each data file These are SCFH values
    Public num_chans As Integer = 3           'flags default number of channels to be displayed
    Public displaymode As Integer = 0         'flags which process screen is active to avoid duplicates
    Public user_language As Integer = 0
    'global sampling variables 
    Public onesec_buffer(7, 4096) As Single                'seconds data combined into one, data items averaged
    ''' <summary>
    ''' Same shape as file_transbuffers, so the same three indexes address the matching slot in
    ''' both.
    ''' </summary>
    Public trans_buffers(9, 7, 4096) As Single                 '12000 buffer data for ch1 (displayed) then for ch2 etc
    ''' <summary>
    ''' 256 by 8 by 2 Singles, 4,096 values. file_transdatabuffers below has the same shape.
    ''' </summary>
    Public trans_databuffers(255, 7, 1) As Single                 'arrays for 256 data items for 8 channels (1db per channel) s
    Public file_transdatabuffers(255, 7, 1) As Single                 'arrays for 256 data items for 8 channels (1db per channel) s

    '---------------------------------------------------------------------------------------
    'global individual file analysis variables
    'pre-calculated mean, rms and mean pklev and bklevel results displayed and stored to seperate file
    'mean and rms values for each channels, estimate accuracy of results, percentage etc
    Public mean_data(8, 1) As Single
    Public rms_data(8, 1) As Single
    'calculated mean pk/bk level and time for above 1 hour and 1 sec results
    Public mean_pklev(8, 1) As Single
    Public mean_bklev(8, 1) As Single
    Public mean_pktime(8, 1) As Single
    Public mean_bktime(8, 1) As Single
    '===================================================================================
    'arc variablesi section to store arc only mean, rms, pklev, bklev, pktime and bktime
    '===================================================================================
    Public mean_arc(8, 1) As Single
    Public rms_arc(8, 1) As Single
    Public mean_arcpklev(8, 1) As Single
    Public mean_arcbklev(8, 1) As Single
    Public mean_arcpktime(8, 1) As Single
    Public mean_arcbktime(8, 1) As Single
    Public dblock_count(1) As Integer
    '9 elements since can trigger from this point and down 8
    '0 - arc voltage, 1 - arc current, 2 - wire feed 
    '3- channel 4, 4 - channel 5
    '5 - channel 6, 6 - channel 7
    Public process_pulsed As Integer = 0
    Public process_ac As Integer = 0

    'flags whether an individual channel rms has to be displayed
    Public show_rms() As Integer = {0, 0, 0, 0, 0, 0, 0, 0, 0}

    'total count
    Public tc As Integer = 0 'count for simulation channel count
    Public sim_cnt As Integer = 0  'counter to determine whether to go up or down with reduction in voltage/GAS (MIG specific)
    Public transbuffer_no As Integer = 0           'flags buffer/block number need to do twice, one for 12000 set and then 4096 array
    'zoom mode variables
    Public zoom_mode As Boolean = False         'flags whether in zoom mode or not
    Public zoom_reqd_selected As Short = 0         'flags whether zoom not reqd, is, 1500 size, 12000 size
    Public zoom_reqd As Short = 0          'flags whether zoom not reqd, is, 1500 size, 12000 size
    Public zoom_flag As Boolean = False         'flags whether to zoom in on last second of data
    Public zoom_chan As Integer = 0        'flags whether viewing 1 to 4 (1) or 5 to 8 (2)

    'new variable for view 5 to 8 mode
    Public viewchans5to8 As Short = 0         'flags whether viewing channels 5to8 for displayed arc 

    Public arc_duration(1) As Long                'arc duration in secs stored as a long value
    Public arc_durationmax As Long 'maximum duration of an arc
    Public arc_duration_real(1) As Single         'arc duration actual time in seconds
    Public total_arc_duration As Single = 0      'total arc duration in secs as single value
    Public heat_input As Single = 0         'heat input based on above values
    Public arc_energy As Single = 0      'total arc energy in joules

    Public hi_factor As Single = 0.8                     'facto = 1 for mig, 0.75 for tig

    Public final_comment As String = " "            'final comment string 
    Public arc_count As Integer = 0             'total number of arcs detected
    Public sec_count As Long = 0                'total number of sec total for process   
    Public prev_sec_count As Long = 0
    Public max_summary As Integer = 3 'maximum number of process summary pages available

    'spectral summary variables
    Public summary_view As Integer = 0     'denotes views selected in summary screen
    Public summary_arcno As Integer = 1    'contains a value for the arc for which details summary display has been asked for

    Public scopemode As Integer = 0               ' 1 when to display in oscilloscope waveform mode
    'Global A2D buffering variables

    'PELREVEX_2000 variables
    Public new_data_available As Integer = 0
    '---------------------------------------------------------------------------------------
    Public ad104 As EDREApi = New EDREApi

    Public stop_a2d As Integer = 0

    Public menu_return As Integer = 0

    '-----------------------------------------------------------------------------------------------
    '   Allow passing control to windows
    '-----------------------------------------------------------------------------------------------
    Public wait_flag As Integer = -1
    ''' <summary>
    ''' Blocks for delcount steps while still pumping Windows messages, so the forms stay responsive
    ''' during the delay. Each step ends only when wait_flag is moved off 0 from outside this
    ''' function while DoEvents runs. If nothing does that, the call never returns. With delcount 0
    ''' or less the loop is skipped, the timer is switched on and straight off, and wait_flag is
    ''' left at 0. No result is ever assigned, so the return value is always 0.
    ''' </summary>
    Public Function wait(ByVal delcount As Integer) As Integer ' sets maximum delay in 5ms units. Abort is set by user so that can exit

        Dim n As Integer

        form_main.timer_wait.Enabled = True
        wait_flag = 0
        For n = 0 To delcount - 1
            wait_flag = 0
            ' DoEvents lets timer_wait ticks and user clicks be handled here. It also lets other
            ' event handlers run and change module state before this call returns.
            While (wait_flag = 0)
                System.Windows.Forms.Application.DoEvents()
            End While
            wait_flag = -1
            form_main.timer_wait.Enabled = True
        Next
        ' The timer is always disabled on exit, so timer_wait is not left running after the call.
        form_main.timer_wait.Enabled = False

    End Function

    'subroutine for performing general initialisation of program
    'checks whether directory structure created - hidden files but needs to confirm existence
    'creates required directory on first time in only
    'general initialisation routine as called from valsafen
    Public Sub do_initialise()
        ' Registers the chart library before any chart is drawn. The returned message is kept but
        ' not checked.
        Dim licenseMessage As String = ChartDirector.Chart.setLicenseCode("YOUR-CHARTDIRECTOR-LICENSE-CODE")

        'set alarm states to be off
        For n As Integer = 1 To 8
            alarms_on(n) = False
        Next
        alarms_on(1) = True
        alarms_on(2) = True
        alarms_on(3) = True

        'serial number for the ADS card - its an integer is serially assigned
        'test whether ad104 is open using opendev subroutine on valsafen
        ad_er = ad104.Query(15, CInt(ad_sno))

        ' The keypad form is shown once fully transparent and then hidden again. This creates and
        ' lays it out before first real use without it appearing on screen. Its position and size
        ' are fixed here.
        form_keybd.Opacity = 0
        form_keybd.Left = 16
        form_keybd.Top = 80
        form_keybd.Width = 608
        form_keybd.Height = 172

        form_keybd.Show()                 'removes macro problem
        System.Windows.Forms.Application.DoEvents()      'removes macro weirdness problem - why needed 
        form_keybd.Hide()
        ' Restored while the form is hidden, so the next Show appears normally.
        form_keybd.Opacity = 100
        System.Windows.Forms.Application.DoEvents()

        'create default directories for the file system
        If (System.IO.Directory.Exists("C:/VALSAFEN/") = False) Then
            MkDir("C:/VALSAFEN/")
        End If
        If (System.IO.Directory.Exists("C:/VALSAFEN/DATA") = False) Then
            MkDir("C:/VALSAFEN/DATA")
        End If
        ' Both branches must set no_hardware before anything reads it. Being an Integer, it
        ' receives -1 for True and 0 for False.
        If (VALSAFEN_1.ad_er < 0) Then
            'if running under testbench
            VALSAFEN_1.no_hardware = True
            form_main.cmd_simulate.Visible = True
            VALSAFEN_1.ad_sno = 99992006
        Else
            'running with the ADS card installed 
            VALSAFEN_1.no_hardware = False
            VALSAFEN_1.ad_sno = VALSAFEN_1.ad_er
            ' Keep this order: the serial goes on ad104 first, then do_a2dsetup, and only then
            ' does do_startnextsec begin sampling.
            VALSAFEN_1.ad104.SerialNumber = CInt(VALSAFEN_1.ad_sno)
            'set ACQParams.SerialNumber and .Rate to correct values so that control passed to standard A2D interrupt routines
            form_main.do_a2dsetup()
            'Start A/D sampling
            form_main.do_startnextsec()
            ' Cleared once sampling has been started, so each hardware run begins with the flag at
            ' 0.
            new_data_available = 0
        End If
        'load default configcom file, come here automatically when firsttime in else check whether to configure on startup
        form_configure.do_loaddefaultconfig()

        ' Set after the config load, so both the text box and procedure_name end as PROCEDURE1
        ' whatever that load put there.
        form_configure.txt_procname.Text = "PROCEDURE1"
        procedure_name = "PROCEDURE1"

        ' 100 ms gives ten main loop ticks a second. It is enabled last, once the folders, the
        ' mode and the configuration are in place.
        form_main.timer_mainloop.Interval = 100
        form_main.timer_mainloop.Enabled = True

        form_start.lbl_message.Text = ""

    End Sub

    'converts a block interval index into the real block interval
    Public Function do_calcblockintervalreal(ByVal blk As Short) As Integer

        Select Case blk
            Case 0
                do_calcblockintervalreal = 0
            Case 1
                do_calcblockintervalreal = 1
            Case 2
                do_calcblockintervalreal = 2
            Case 3
                do_calcblockintervalreal = 4
            Case 4
                do_calcblockintervalreal = 8
            Case 5
                do_calcblockintervalreal = 20
            Case 6
                do_calcblockintervalreal = 40
            Case 7
                do_calcblockintervalreal = 60
            Case 8
                do_calcblockintervalreal = 80
            Case 9
                do_calcblockintervalreal = 120
            Case 10
                do_calcblockintervalreal = 160
            Case 11
                do_calcblockintervalreal = 240
            Case 12
                do_calcblockintervalreal = 480
            Case 13
                do_calcblockintervalreal = 1200
            Case 14
                do_calcblockintervalreal = 2400
        End Select
    End Function

End Module
