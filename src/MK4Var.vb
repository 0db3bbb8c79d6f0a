' Holds every setting of a printer-firmware configuration, plus two values of program state, as
' shared fields of one module. Any code in the same project can read or write them by bare name,
' with no instance to create and no locking, so the last assignment wins. Numeric settings are
' Single and start at 0. Switches and pin names are String and start at the text "0". The thirteen
' motor entries use the Driver structure. Nothing here validates values or links them to each
' other, so any rule between two settings is kept by the code that fills or reads them.
Option Explicit On
''' <summary>
''' A Module's members are implicitly Shared, so a single copy of each field lives for the whole
''' run. Because Option Explicit is On, a misspelled k_ name is a compile error instead of a
''' silently created new variable.
''' </summary>
Module MK4Var
    ''' <summary>
    ''' Members declared with Dim inside a Structure are Public. Driver is a value type, so
    ''' assigning a module field such as k_Xmotor to a local copies its four string references.
    ''' Changing a field of that copy leaves the module field unchanged. Assigning directly to
    ''' k_Xmotor.name changes the shared value in place.
    ''' </summary>
    Public Structure Driver
        ''' <summary>
        ''' The four fields are plain text with no initializer, so each stays Nothing until
        ''' assigned. No field here constrains the format of a name or pin.
        ''' </summary>
        Dim name As String
        Dim Pstep As String
        Dim dir As String
        Dim enable As String
    End Structure

    ' DRIVERS
    Public k_Xmotor As Driver
    ''' <summary>
    ''' Each Driver field is declared without an initializer, but as a structure it already exists
    ''' with all four strings Nothing. Reading k_Ymotor.dir before assignment therefore gives
    ''' Nothing. Concatenation treats that as an empty string, while calling a method on it, such as
    ''' Trim, throws a NullReferenceException.
    ''' </summary>
    Public k_Ymotor As Driver
    Public k_Zmotor As Driver
    Public k_X2motor As Driver
    Public k_Y2motor As Driver
    Public k_Z2motor As Driver
    Public k_Z3motor As Driver
    ''' <summary>
    ''' The Driver fields cover seven axis motors (X, Y, Z, X2, Y2, Z2, Z3) and six extruders (E0 to
    ''' E5), thirteen in all. That is the same count and order as the driver-type and chip-select
    ''' groups further down.
    ''' </summary>
    Public k_E0motor As Driver
    Public k_E1motor As Driver
    Public k_E2motor As Driver
    Public k_E3motor As Driver
    Public k_E4motor As Driver
    Public k_E5motor As Driver
    ' PROCESSOR
    Public k_processor As Single = 0
    ''' <summary>
    ''' Serial-port and buffer figures are Single, which holds any whole number up to 16,777,216
    ''' (2^24) exactly. A rate such as 250000 therefore round-trips without loss, while a larger
    ''' integer would be rounded to a nearby representable value.
    ''' </summary>
    Public k_serial As Single = 0
    Public k_baudrates As Single = 0
    Public k_serial2 As Single = 0
    Public k_baudrates2 As Single = 0
    Public k_blockbuffersize As Single = 0
    Public k_bufsize As Single = 0
    Public k_txbuffersize As Single = 0
    Public k_rxbuffersize As Single = 0
    ''' <summary>
    ''' String switches start as the one-character text "0", not as an empty string or Nothing.
    ''' String.IsNullOrEmpty is therefore False on them before any assignment, and a test against
    ''' "0" is True until something writes another value.
    ''' </summary>
    Public k_serialxonxoff As String = "0"
    Public k_customname As String = "0"
    Public k_customconfig As String = "0"
    Public k_machineuuid As String = "0"
    Public k_killMethod As Single = 0
    Public k_notimeouts As Single = 0
    Public k_advancedok As String = "0"
    Public k_emergencyparser As String = "0"
    Public k_fastergcodeparser As String = "0"
    Public k_fastergcodeexecute As String = "0"
    Public k_hostkeepalive As String = "0"
    ''' <summary>
    ''' Each switch and its numeric companion are separate fields with separate defaults, such as
    ''' k_hostkeepalive and this interval. Setting a switch back to "0" does not clear the
    ''' companion, which keeps whatever number was last stored.
    ''' </summary>
    Public k_hostkeepalivesecond As Single = 0
    Public k_motherboards As String = "0"
    ' MECHANIC
    Public k_mechanism As Single = 0
    ' POWER SUPPLY
    Public k_power As Single = 0
    Public k_defaultpower As String = "0"
    Public k_delayafterpower As Single = 0
    Public k_powertimeout As Single = 0
    Public k_extruders As Single = 0
    Public k_driverextruders As Single = 0
    ' TEMPERATURE
    Public k_tempunitsupport As String = "0"
    Public k_bed As String = "0"
    Public k_chamber As String = "0"
    Public k_cooler As String = "0"
    ''' <summary>
    ''' The bed and chamber counts are numbers, but their per-unit fields below are separate named
    ''' variables rather than arrays. Code that walks units by index must map each index to a name
    ''' itself; a count above the number of declared slots has no field to land in.
    ''' </summary>
    Public k_nbed As Single = 0
    Public k_nchamber As Single = 0
    Public k_dhtsupport As String = "0"
    Public k_dhttype As Single = 0
    ''' <summary>
    ''' Hotend sensors run 0 to 5, six slots. Bed and chamber sensors use an unsuffixed name for
    ''' unit 0 and suffixes 1 to 3 for the rest, so bed unit 2 is k_tempsensorbed2 and bed unit 0 is
    ''' k_tempsensorbed.
    ''' </summary>
    Public k_tempsensor0 As String = "0"
    Public k_tempsensor1 As String = "0"
    Public k_tempsensor2 As String = "0"
    Public k_tempsensor3 As String = "0"
    Public k_tempsensor4 As String = "0"
    Public k_tempsensor5 As String = "0"
    Public k_tempsensorbed As String = "0"
    Public k_tempsensorbed1 As String = "0"
    Public k_tempsensorbed2 As String = "0"
    Public k_tempsensorbed3 As String = "0"
    Public k_tempsensorchamber As String = "0"
    Public k_tempsensorchamber1 As String = "0"
    Public k_tempsensorchamber2 As String = "0"
    Public k_tempsensorchamber3 As String = "0"
    Public k_tempsensorcooler As String = "0"
    Public k_seriesrs As Single = 0
    Public k_t9name As String = "0"
    Public k_t9r25 As Single = 0
    Public k_t9betak As Single = 0
    Public k_ad595offset As Single = 0
    Public k_ad595gain As Single = 0
    Public k_dummy998 As Single = 0
    Public k_dummy999 As Single = 0
    ''' <summary>
    ''' Maximum and minimum limits each have nine fields: six hotends, then bed, chamber and cooler.
    ''' Nothing here checks that a minimum stays below its matching maximum; both start at 0.
    ''' </summary>
    Public k_maxtemp0 As Single = 0
    Public k_maxtemp1 As Single = 0
    Public k_maxtemp2 As Single = 0
    Public k_maxtemp3 As Single = 0
    Public k_maxtemp4 As Single = 0
    Public k_maxtemp5 As Single = 0
    Public k_maxtempbed As Single = 0
    Public k_maxtempchamber As Single = 0
    Public k_maxtempcooler As Single = 0
    Public k_mintemp0 As Single = 0
    Public k_mintemp1 As Single = 0
    Public k_mintemp2 As Single = 0
    Public k_mintemp3 As Single = 0
    Public k_mintemp4 As Single = 0
    Public k_mintemp5 As Single = 0
    Public k_mintempbed As Single = 0
    Public k_mintempchamber As Single = 0
    Public k_mintempcooler As Single = 0
    Public k_maxconsecutivelowtemp As Single = 0
    ''' <summary>
    ''' Three preheat presets each have one text label and four numbers (hotend, bed, chamber, fan).
    ''' Preset n uses the digit n in every field name, so preset 2's bed value is k_preheat2bedtemp.
    ''' </summary>
    Public k_preheat1label As String = "0"
    Public k_preheat1hotendtemp As Single = 0
    Public k_preheat1bedtemp As Single = 0
    Public k_preheat1chambertemp As Single = 0
    Public k_preheat1fanspeed As Single = 0
    Public k_preheat2label As String = "0"
    Public k_preheat2hotendtemp As Single = 0
    Public k_preheat2bedtemp As Single = 0
    Public k_preheat2chambertemp As Single = 0
    Public k_preheat2fanspeed As Single = 0
    Public k_preheat3label As String = "0"
    Public k_preheat3hotendtemp As Single = 0
    Public k_preheat3bedtemp As Single = 0
    Public k_preheat3chambertemp As Single = 0
    Public k_preheat3fanspeed As Single = 0
    Public k_autotemp As String = "0"
    Public k_autotempoldweight As Single = 0
    ' PID TEMPERATURE
    Public k_pidtemp As String = "0"
    Public k_pidmax As Single = 0
    Public k_piddrivemin As Single = 0
    Public k_piddrivemax As Single = 0
    Public k_pidfunctionalrange As Single = 0
    Public k_pidautotunemenu As String = "0"
    Public k_pidextrusionrate As String = "0"
    Public k_lpqmaxlen As Single = 0
    Public k_temphysteresis As Single = 0
    Public k_tempinterval As Single = 0
    ''' <summary>
    ''' Each of the six hotends has four PID constants (kp, ki, kd, kc), 24 fields in total,
    ''' suffixed by hotend number. For example, hotend 3's derivative term is k_pidkd3.
    ''' </summary>
    Public k_pidkp0 As Single = 0
    Public k_pidki0 As Single = 0
    Public k_pidkd0 As Single = 0
    Public k_pidkc0 As Single = 0
    Public k_pidkp1 As Single = 0
    Public k_pidki1 As Single = 0
    Public k_pidkd1 As Single = 0
    Public k_pidkc1 As Single = 0
    Public k_pidkp2 As Single = 0
    Public k_pidki2 As Single = 0
    Public k_pidkd2 As Single = 0
    Public k_pidkc2 As Single = 0
    Public k_pidkp3 As Single = 0
    Public k_pidki3 As Single = 0
    Public k_pidkd3 As Single = 0
    Public k_pidkc3 As Single = 0
    Public k_pidkp4 As Single = 0
    Public k_pidki4 As Single = 0
    Public k_pidkd4 As Single = 0
    Public k_pidkc4 As Single = 0
    Public k_pidkp5 As Single = 0
    Public k_pidki5 As Single = 0
    Public k_pidkd5 As Single = 0
    Public k_pidkc5 As Single = 0
    ''' <summary>
    ''' Bed PID follows the same indexing as the bed sensors: kp, ki and kd without a suffix belong
    ''' to bed 0, and suffixes 1 to 3 give beds 1 to 3. The chamber block below repeats this, and
    ''' the cooler block has only the unsuffixed set.
    ''' </summary>
    Public k_pidbedtemp As String = "0"
    Public k_pidbedmax As Single = 0
    Public k_pidbeddrivemin As Single = 0
    Public k_pidbeddrivemax As Single = 0
    Public k_bedhysteresis As Single = 0
    Public k_bedinterval As Single = 0
    Public k_pidbedkp As Single = 0
    Public k_pidbedki As Single = 0
    Public k_pidbedkd As Single = 0
    Public k_pidbedkp1 As Single = 0
    Public k_pidbedki1 As Single = 0
    Public k_pidbedkd1 As Single = 0
    Public k_pidbedkp2 As Single = 0
    Public k_pidbedki2 As Single = 0
    Public k_pidbedkd2 As Single = 0
    Public k_pidbedkp3 As Single = 0
    Public k_pidbedki3 As Single = 0
    Public k_pidbedkd3 As Single = 0
    Public k_pidchambertemp As String = "0"
    Public k_pidchambermax As Single = 0
    Public k_pidchamberdrivemin As Single = 0
    Public k_pidchamberdrivemax As Single = 0
    Public k_chamberhysteresis As Single = 0
    Public k_chamberinterval As Single = 0
    Public k_pidchamberkp As Single = 0
    Public k_pidchamberki As Single = 0
    Public k_pidchamberkd As Single = 0
    Public k_pidchamberkp1 As Single = 0
    Public k_pidchamberki1 As Single = 0
    Public k_pidchamberkd1 As Single = 0
    Public k_pidchamberkp2 As Single = 0
    Public k_pidchamberki2 As Single = 0
    Public k_pidchamberkd2 As Single = 0
    Public k_pidchamberkp3 As Single = 0
    Public k_pidchamberki3 As Single = 0
    Public k_pidchamberkd3 As Single = 0
    Public k_pidcoolertemp As String = "0"
    Public k_pidcoolermax As Single = 0
    Public k_pidcoolerdrivemin As Single = 0
    Public k_pidcoolerdrivemax As Single = 0
    Public k_coolerhysteresis As Single = 0
    Public k_coolerinterval As Single = 0
    Public k_pidcoolerkp As Single = 0
    Public k_pidcoolerki As Single = 0
    Public k_pidcoolerkd As Single = 0
    ' THERMAL PROTECTION
    Public k_invertedheaterpins As String = "0"
    Public k_invertedbedpin As String = "0"
    Public k_invertedchamberpin As String = "0"
    Public k_invertedcoolerpin As String = "0"
    Public k_thermalprotectionhotend As String = "0"
    Public k_thermalprotectionbed As String = "0"
    Public k_thermalprotectionchamber As String = "0"
    Public k_thermalprotectioncooler As String = "0"
    Public k_adaptivefanspeed As String = "0"
    ''' <summary>
    ''' The watch periods and increases come in period/increase pairs for hotend, bed, chamber and
    ''' cooler. All are Single, so fractional values are stored as the nearest binary float.
    ''' </summary>
    Public k_thermalprotectionperiod As Single = 0
    Public k_thermalprotectionhysteresis As Single = 0
    Public k_watchtempperiod As Single = 0
    Public k_watchtempincrease As Single = 0
    Public k_watchbedtempperiod As Single = 0
    Public k_watchbedtempincrease As Single = 0
    Public k_watchchambertempperiod As Single = 0
    Public k_watchchambertempincrease As Single = 0
    Public k_watchcoolertempperiod As Single = 0
    Public k_watchcoolertempincrease As Single = 0
    ' I2C LCD UI
    Public k_uiprintername As String = "0"
    ' ENDSTOPS
    Public k_endstopinterrupt As String = "0"
    ''' <summary>
    ''' Fifteen endstop switches are declared here: min and max for X, Y, Z, X2, Y2, Z2 and Z3, plus
    ''' the probe. The pin block further down declares the Z2 and Z3 entries in a different order,
    ''' so code pairing a switch with its pin must match by name, not by declaration position.
    ''' </summary>
    Public k_Xminendstop As String = "0"
    Public k_Xmaxendstop As String = "0"
    Public k_Yminendstop As String = "0"
    Public k_Ymaxendstop As String = "0"
    Public k_Zminendstop As String = "0"
    Public k_Zmaxendstop As String = "0"
    Public k_X2minendstop As String = "0"
    Public k_X2maxendstop As String = "0"
    Public k_Y2minendstop As String = "0"
    Public k_Y2maxendstop As String = "0"
    Public k_Z2minendstop As String = "0"
    Public k_Z2maxendstop As String = "0"
    Public k_Z3minendstop As String = "0"
    Public k_Z3maxendstop As String = "0"
    Public k_Zprobeendstop As String = "0"
    ' HOMING DIRECTION
    Public k_Xhoming As Single = 0
    Public k_Yhoming As Single = 0
    Public k_Zhoming As Single = 0
    Public k_Ehoming As Single = 0
    ' DISABLE AXIS
    Public k_disableX As String = "0"
    Public k_disableY As String = "0"
    Public k_disableZ As String = "0"
    Public k_disableE As String = "0"
    ' MINIMUM / MAXIMUM POSITION
    Public k_Xmaxpos As Single = 0
    Public k_Xminpos As Single = 0
    Public k_Ymaxpos As Single = 0
    Public k_Yminpos As Single = 0
    Public k_Zmaxpos As Single = 0
    Public k_Zminpos As Single = 0
    ' SAFEHOMING
    Public k_Zsafehoming As String = "0"
    Public k_ZsafehomingX As Single = 0
    Public k_ZsafehomingY As Single = 0
    ' MINIMUM HEIGHT BEFORE HOMING Z
    Public k_Zminheightbeforehoming As Single = 0
    ' PROBE BED
    Public k_Zprobetype As Single = 0
    Public k_Zprobesledoffset As Single = 0
    Public k_Xprobeoffset As Single = 0
    Public k_Yprobeoffset As Single = 0
    Public k_Zprobeoffset As Single = 0
    Public k_xyprobespeed As Single = 0
    Public k_zprobespeedfast As Single = 0
    Public k_zprobespeedslow As Single = 0
    Public k_zprobingrepeat As String = "0"
    Public k_Zproberepetitions As Single = 0
    Public k_Zraiseprobedeploystow As Single = 0
    Public k_Zraisebetweenprobe As Single = 0
    Public k_Zraiseafterprobe As Single = 0
    Public k_Zprobelowpoint As Single = 0
    Public k_bltouch5vmode As String = "0"
    ' BED LEVELLING
    Public k_lcdbedlevel As String = "0"
    Public k_lcdzstep As Single = 0
    Public k_lcdprobezrange As Single = 0
    Public k_levelingfadeheight As String = "0"
    Public k_bedlevel As Single = 0
    Public k_meshinset As Single = 0
    Public k_meshg28rest As String = "0"
    ''' <summary>
    ''' Grid point counts are held as Single although they count points. Whole numbers up to 2^24
    ''' are exact, so a grid of 5 by 5 is stored exactly as 5 and 5.
    ''' </summary>
    Public k_maxgridpointX As Single = 0
    Public k_maxgridpointY As Single = 0
    ' HOME POSITION
    Public k_manualhomepos As String = "0"
    Public k_bedcenter00 As String = "0"
    Public k_Xhomepos As Single = 0
    Public k_Yhomepos As Single = 0
    Public k_Zhomepos As Single = 0
    ' STEPPER MOTOR DRIVER
    Public k_Xstepspermm As Single = 0
    Public k_Ystepspermm As Single = 0
    Public k_Zstepspermm As Single = 0
    ' SPEED
    Public k_Xmaxspeed As Single = 0
    Public k_Ymaxspeed As Single = 0
    Public k_Zmaxspeed As Single = 0
    ' MANUAL MOVE SPEED
    Public k_Xmanualspeed As Single = 0
    Public k_Ymanualspeed As Single = 0
    Public k_Zmanualspeed As Single = 0
    ' ACCELERATION
    Public k_minimumspeed As Single = 0
    Public k_minimumtravelspeed As Single = 0
    Public k_minimumplannerspeed As Single = 0
    Public k_Xmaxacceleration As Single = 0
    Public k_Ymaxacceleration As Single = 0
    Public k_Zmaxacceleration As Single = 0
    Public k_defaultacceleration As Single = 0
    Public k_defaulttravelacceleration As Single = 0
    Public k_maxXjerk As Single = 0
    Public k_maxYjerk As Single = 0
    Public k_maxZjerk As Single = 0
    Public k_Xhomingspeed As Single = 0
    Public k_Yhomingspeed As Single = 0
    Public k_Zhomingspeed As Single = 0
    ' X Y Z HOME BUMP
    Public k_XbumpMM As Single = 0
    Public k_YbumpMM As Single = 0
    Public k_ZbumpMM As Single = 0
    Public k_Xbumpdivisor As Single = 0
    Public k_Ybumpdivisor As Single = 0
    Public k_Zbumpdivisor As Single = 0
    ' HOTEND OFFSET
    Public k_hotendoffsetXE1 As Single = 0
    Public k_hotendoffsetXE2 As Single = 0
    Public k_hotendoffsetXE3 As Single = 0
    Public k_hotendoffsetYE1 As Single = 0
    Public k_hotendoffsetYE2 As Single = 0
    Public k_hotendoffsetYE3 As Single = 0
    Public k_hotendoffsetZE1 As Single = 0
    Public k_hotendoffsetZE2 As Single = 0
    Public k_hotendoffsetZE3 As Single = 0
    ' HYSTERESIS
    Public k_hysteresis As String = "0"
    Public k_hysteresisXmm As Single = 0
    Public k_hysteresisYmm As Single = 0
    Public k_hysteresisZmm As Single = 0
    Public k_hysteresiscorrection As Single = 0
    ' EXTRUDER STEP / MM
    Public k_E0stepspermm As Single = 0
    Public k_E1stepspermm As Single = 0
    Public k_E2stepspermm As Single = 0
    Public k_E3stepspermm As Single = 0
    Public k_E4stepspermm As Single = 0
    Public k_E5stepspermm As Single = 0
    Public k_E6stepspermm As Single = 0
    Public k_E7stepspermm As Single = 0
    Public k_E8stepspermm As Single = 0
    Public k_E9stepspermm As Single = 0
    Public k_E10stepspermm As Single = 0
    Public k_E11stepspermm As Single = 0
    ' EXTRUDER MAX SPEED
    Public k_E0maxspeed As Single = 0
    Public k_E1maxspeed As Single = 0
    Public k_E2maxspeed As Single = 0
    Public k_E3maxspeed As Single = 0
    Public k_E4maxspeed As Single = 0
    Public k_E5maxspeed As Single = 0
    Public k_E6maxspeed As Single = 0
    Public k_E7maxspeed As Single = 0
    Public k_E8maxspeed As Single = 0
    Public k_E9maxspeed As Single = 0
    Public k_E10maxspeed As Single = 0
    Public k_E11maxspeed As Single = 0
    ' EXTRUDER MAX ACCELERATION
    Public k_E0maxacceleration As Single = 0
    Public k_E1maxacceleration As Single = 0
    Public k_E2maxacceleration As Single = 0
    Public k_E3maxacceleration As Single = 0
    Public k_E4maxacceleration As Single = 0
    Public k_E5maxacceleration As Single = 0
    Public k_E6maxacceleration As Single = 0
    Public k_E7maxacceleration As Single = 0
    Public k_E8maxacceleration As Single = 0
    Public k_E9maxacceleration As Single = 0
    Public k_E10maxacceleration As Single = 0
    Public k_E11maxacceleration As Single = 0
    ' EXTRUDER MAX RETRACT ACCELERATION
    Public k_E0retractacceleration As Single = 0
    Public k_E1retractacceleration As Single = 0
    Public k_E2retractacceleration As Single = 0
    Public k_E3retractacceleration As Single = 0
    Public k_E4retractacceleration As Single = 0
    Public k_E5retractacceleration As Single = 0
    Public k_E6retractacceleration As Single = 0
    Public k_E7retractacceleration As Single = 0
    Public k_E8retractacceleration As Single = 0
    Public k_E9retractacceleration As Single = 0
    Public k_E10retractacceleration As Single = 0
    Public k_E11retractacceleration As Single = 0
    ' EXTRUDER MAX JERK
    Public k_maxE0jerk As Single = 0
    Public k_maxE1jerk As Single = 0
    Public k_maxE2jerk As Single = 0
    Public k_maxE3jerk As Single = 0
    Public k_maxE4jerk As Single = 0
    Public k_maxE5jerk As Single = 0
    Public k_maxE6jerk As Single = 0
    Public k_maxE7jerk As Single = 0
    Public k_maxE8jerk As Single = 0
    Public k_maxE9jerk As Single = 0
    Public k_maxE10jerk As Single = 0
    Public k_maxE11jerk As Single = 0
    ''' <summary>
    ''' One manual speed covers every extruder, unlike the per-extruder groups above.
    ''' </summary>
    Public k_Emanualspeed As Single = 0
    ' DELTA SEGMENTS
    Public k_deltasegmentpersecond As Single = 0
    Public k_deltasegmentpersecondmove As Single = 0
    Public k_deltasegmentperline As Single = 0
    ' DELTA SPECIFIC DIMENSIONS
    Public k_deltadiagonalrod As Single = 0
    Public k_deltasmoothrodoffset As Single = 0
    Public k_deltaeffectoroffset As Single = 0
    Public k_deltacarriageoffset As Single = 0
    Public k_deltaprinterradius As Single = 0
    Public k_deltaheight As Single = 0
    ' DELTA ENDSTOPS
    Public k_towerAendstop As Single = 0
    Public k_towerBendstop As Single = 0
    Public k_towerCendstop As Single = 0
    ' DELTA TOWER ANGLE
    Public k_towerAangle As Single = 0
    Public k_towerBangle As Single = 0
    Public k_towerCangle As Single = 0
    ' DELTA RADIUS
    Public k_towerAradius As Single = 0
    Public k_towerBradius As Single = 0
    Public k_towerCradius As Single = 0
    ' DELTA DIAGONAL
    Public k_towerAdiagonalrod As Single = 0
    Public k_towerBdiagonalrod As Single = 0
    Public k_towerCdiagonalrod As Single = 0
    ' DELTA PROBE
    Public k_deltaautoprecision As Single = 0
    Public k_deltaautogrid As Single = 0
    ''' <summary>
    ''' Probe deploy and retract motion is described by four points (deploy start, deploy end,
    ''' retract start, retract end), each with X, Y and Z, giving twelve fields.
    ''' </summary>
    Public k_deltaXdeploystart As Single = 0
    Public k_deltaYdeploystart As Single = 0
    Public k_deltaZdeploystart As Single = 0
    Public k_deltaXdeployend As Single = 0
    Public k_deltaYdeployend As Single = 0
    Public k_deltaZdeployend As Single = 0
    Public k_deltaXretractstart As Single = 0
    Public k_deltaYretractstart As Single = 0
    Public k_deltaZretractstart As Single = 0
    Public k_deltaXretractend As Single = 0
    Public k_deltaYretractend As Single = 0
    Public k_deltaZretractend As Single = 0
    ' DELTA AUTOCALIBRATION
    Public k_deltaautocalibration As Single = 0
    Public k_deltahomesafezone As String = "0"
    Public k_deltahomeonpower As String = "0"
    ' LCD CONTROLLER
    Public k_lcdlanguages As String = "0"
    Public k_lcdlanguages1 As String = "0"
    Public k_lcdlanguages2 As String = "0"
    Public k_lcdlanguages3 As String = "0"
    Public k_lcdlanguages4 As String = "0"
    Public k_displays As Single = 0
    Public k_encoderpulsesstep As Single = 0
    Public k_encoderstepmenu As Single = 0
    Public k_invertclickbutton As String = "0"
    Public k_invertbackbutton As String = "0"
    Public k_invertrotaryswitch As String = "0"
    Public k_invertmenudirection As String = "0"
    Public k_lcdspeaker As String = "0"
    ''' <summary>
    ''' The display model, port and baud rate are numeric, while the GFX switch next to them is
    ''' text.
    ''' </summary>
    Public k_nextion_model As Single = 0
    Public k_nextion_port As Single = 0
    Public k_nextion_baud As Single = 0
    Public k_nextionGFX As String = "0"
    Public k_lcdprogressbar As Single = 0
    Public k_lcdprogressbarbartime As Single = 0
    Public k_lcdprogressbarmsgtime As Single = 0
    Public k_lcdprogressbarmsgexpire As Single = 0
    ' STEPPER SETTING
    Public k_doublequadstepping As String = "0"
    ''' <summary>
    ''' The junction-deviation switch is text and its factor is a number. Changing one does not
    ''' change the other.
    ''' </summary>
    Public k_junctiondeviation As String = "0"
    Public k_junctiondeviationfactor As Single = 0
    Public k_bezierjerk As String = "0"
    Public k_stepperpulse As Single = 0
    Public k_stepperrate As Single = 0
    Public k_directiondelay As Single = 0
    Public k_stepsmoothing As String = "0"
    ' STEPPER DUPLICATION
    Public k_Xtwostepper As String = "0"
    Public k_X2vsXdir As String = "0"
    Public k_Xtwoendstop As String = "0"
    Public k_Ytwostepper As String = "0"
    Public k_Y2vsYdir As String = "0"
    Public k_Ytwoendstop As String = "0"
    Public k_Ztwostepper As String = "0"
    Public k_Z2vsZdir As String = "0"
    Public k_Ztwoendstop As String = "0"
    Public k_Zthreestepper As String = "0"
    Public k_Z3vsZdir As String = "0"
    Public k_Zthreeendstop As String = "0"
    ' EXTRUDER ENCODER
    Public k_extencoder As String = "0"
    Public k_extencodererrorstep As Single = 0
    Public k_extencoderminstep As Single = 0
    ' MICROSTEP
    Public k_Xmicrostep As Single = 0
    Public k_Ymicrostep As Single = 0
    Public k_Zmicrostep As Single = 0
    Public k_E0microstep As Single = 0
    Public k_E1microstep As Single = 0
    Public k_E2microstep As Single = 0
    Public k_E3microstep As Single = 0
    Public k_E4microstep As Single = 0
    Public k_E5microstep As Single = 0
    ' CURRENT
    Public k_Xcurrent As Single = 0
    Public k_Ycurrent As Single = 0
    Public k_Zcurrent As Single = 0
    Public k_E0current As Single = 0
    Public k_E1current As Single = 0
    Public k_E2current As Single = 0
    Public k_E3current As Single = 0
    Public k_E4current As Single = 0
    Public k_E5current As Single = 0
    ' ENABLE INVERTING
    Public k_Xinvertenable As Single = 0
    Public k_Yinvertenable As Single = 0
    Public k_Zinvertenable As Single = 0
    Public k_Einvertenable As Single = 0
    ' STEP / DIR INVERTING AND DRIVER TYPE
    Public k_Xinvertstep As String = "0"
    Public k_Yinvertstep As String = "0"
    Public k_Zinvertstep As String = "0"
    Public k_Einvertstep As String = "0"
    Public k_Xinvertdir As String = "0"
    Public k_Yinvertdir As String = "0"
    Public k_Zinvertdir As String = "0"
    Public k_E0invertdir As String = "0"
    Public k_E1invertdir As String = "0"
    Public k_E2invertdir As String = "0"
    Public k_E3invertdir As String = "0"
    Public k_E4invertdir As String = "0"
    Public k_E5invertdir As String = "0"
    ''' <summary>
    ''' Driver types follow the Driver field order: X, Y, Z, X2, Y2, Z2, Z3, then E0 to E5, thirteen
    ''' entries.
    ''' </summary>
    Public k_Xdrivertype As String = "0"
    Public k_Ydrivertype As String = "0"
    Public k_Zdrivertype As String = "0"
    Public k_X2drivertype As String = "0"
    Public k_Y2drivertype As String = "0"
    Public k_Z2drivertype As String = "0"
    Public k_Z3drivertype As String = "0"
    Public k_E0drivertype As String = "0"
    Public k_E1drivertype As String = "0"
    Public k_E2drivertype As String = "0"
    Public k_E3drivertype As String = "0"
    Public k_E4drivertype As String = "0"
    Public k_E5drivertype As String = "0"
    ' SOFTWARE PWM AMOUNT
    Public k_softpwmspeed As Single = 0
    ' FANS
    Public k_fanminpwm As Single = 0
    Public k_fanmaxpwm As Single = 0
    Public k_fanpwmfreq As Single = 0
    Public k_fankickstarttime As Single = 0
    ''' <summary>
    ''' Auto-fan settings run 0 to 5, one per hotend index, all numeric.
    ''' </summary>
    Public k_autofan0 As Single = 0
    Public k_autofan1 As Single = 0
    Public k_autofan2 As Single = 0
    Public k_autofan3 As Single = 0
    Public k_autofan4 As Single = 0
    Public k_autofan5 As Single = 0
    Public k_Ecoolertemp As Single = 0
    Public k_Ecoolerspeed As Single = 0
    Public k_Ecoolerminspeed As Single = 0
    Public k_controllerfansec As Single = 0
    Public k_controllerfanspeed As Single = 0
    Public k_controllerfanminspeed As Single = 0
    ' TOOLS
    Public k_toolzraise As Single = 0
    Public k_toolpark As String = "0"
    Public k_toolnoreturn As String = "0"
    Public k_toolfilamentswap As String = "0"
    Public k_toolfilamentlenght As Single = 0
    Public k_toolfilamentpurge As Single = 0
    Public k_toolfilamentspeed As Single = 0
    Public k_toolfilamentprimespeed As Single = 0
    ' FILAMENT
    Public k_defaultfilamentdia As Single = 0
    ' EXTRUDER
    Public k_dangerousextrude As String = "0"
    Public k_extrudemintemp As Single = 0
    Public k_lengthextrude As String = "0"
    Public k_extrudemaxlenght As Single = 0
    ' SINGLE NOZZLE
    Public k_singlenozzle As String = "0"
    ' Baricuda
    Public k_baricuda As String = "0"
    ' Color Mixing Extruder
    Public k_colormixingextruder As String = "0"
    Public k_mixingsteppers As String = "0"
    Public k_virtualtools As Single = 0
    ' RELE
    Public k_mkr4 As String = "0"
    Public k_invertrelepin As String = "0"
    ''' <summary>
    ''' These relay pin fields are Single, while the pinout groups further down store pins as text.
    ''' Code moving pin values between the two kinds must convert between number and string.
    ''' </summary>
    Public k_E0E1pin As Single = 0
    Public k_E0E2pin As Single = 0
    Public k_E1E3pin As Single = 0
    Public k_mkr6 As String = "0"
    ' EXTENSION RELE
    Public k_mkr12 As String = "0"
    Public k_EX1pin As Single = 0
    Public k_EX2pin As Single = 0
    ' MMU2
    Public k_mmu2 As String = "0"
    Public k_mmu2serial As Single = 0
    Public k_mmu2mode12 As String = "0"
    Public k_mmu2rstpin As Single = 0
    ' DONDOLO
    Public k_dondolo As String = "0"
    Public k_dondolodualmotor As String = "0"
    ''' <summary>
    ''' The servo index and the two per-extruder servo values are numbers, while the feature and
    ''' dual-motor switches are text.
    ''' </summary>
    Public k_dondoloservo As Single = 0
    Public k_dondoloservoe0 As Single = 0
    Public k_dondoloservoe1 As Single = 0
    Public k_dondolodelay As Single = 0
    ' CNC WORKSPACE
    Public k_workspace As String = "0"
    Public k_softwareminendstop As String = "0"
    Public k_softwaremaxendstop As String = "0"
    Public k_endstoponlyforhome As String = "0"
    Public k_abortendstophit As String = "0"
    ' SERVO
    Public k_servos As String = "0"
    ''' <summary>
    ''' The servo count and Z servo index are numbers, stored as Single, so they are exact only as
    ''' whole values up to 2^24.
    ''' </summary>
    Public k_numservos As Single = 0
    Public k_Zservo As Single = 0
    Public k_angleextendservosZ As Single = 0
    Public k_angleretractservosZ As Single = 0
    Public k_servodeactivate As String = "0"
    Public k_servodeactivatedelay As Single = 0
    ' QUICKHOME
    Public k_quickhome As String = "0"
    Public k_homeYbeforeX As String = "0"
    Public k_homeXYbeforeZ As String = "0"
    ' BABYSTEP
    Public k_babystepping As String = "0"
    Public k_babysteppingXY As String = "0"
    Public k_babysteppingZprobe As String = "0"
    Public k_babysteppingdoubleclick As String = "0"
    ' FILAMENT SENSOR
    Public k_filamentsensor As String = "0"
    ''' <summary>
    ''' The extruder index and the diameter limits here are numbers; the feature and display
    ''' switches are text.
    ''' </summary>
    Public k_filamentsensorextruder As Single = 0
    Public k_filamentsensormaxdia As Single = 0
    Public k_filamentsensormindia As Single = 0
    Public k_filamentsensordia As Single = 0
    Public k_filamentsensorlcd As String = "0"
    ' FILAMENT RUNOUT SENSOR
    Public k_filamentrunout As String = "0"
    Public k_filamentrunoutdav As String = "0"
    Public k_filamentrunoutdistance As Single = 0
    Public k_filamentrunoutscript As String = "0"
    ''' <summary>
    ''' Runout sensor switches run 0 to 5, each with a matching pin field k_filrunoutpin0 to
    ''' k_filrunoutpin5 in the pin block.
    ''' </summary>
    Public k_filamentsensor0 As String = "0"
    Public k_filamentsensor1 As String = "0"
    Public k_filamentsensor2 As String = "0"
    Public k_filamentsensor3 As String = "0"
    Public k_filamentsensor4 As String = "0"
    Public k_filamentsensor5 As String = "0"
    ' POWER CONSUMPTION
    Public k_powerconsumption As String = "0"
    Public k_dooropen As String = "0"
    Public k_doorendstop As String = "0"
    Public k_powercheck As String = "0"
    Public k_powercheckendstop As String = "0"
    ' CASELIGHT
    Public k_caselight As String = "0"
    Public k_caselightinvert As String = "0"
    Public k_caselightdefault As String = "0"
    Public k_caselightbrightness As Single = 0
    ' EEPROM
    Public k_eeprom As String = "0"
    Public k_eepromsd As String = "0"
    Public k_eepromchitchat As String = "0"
    ' SD
    Public k_sdsupport As Single = 0
    Public k_sdspeed As Single = 0
    Public k_sddisableddetect As String = "0"
    Public k_sddetectinverted As String = "0"
    Public k_sdrestart As String = "0"
    Public k_sdrestarttime As Single = 0
    ' LASER
    Public k_laserbeam As String = "0"
    Public k_lasercontrol As Single = 0
    Public k_laserfocus As String = "0"
    Public k_laserraster As String = "0"
    ' RFID MODULE
    Public k_rfidmodule As String = "0"
    Public k_rfidserial As Single = 0
    ' RGB LED
    Public k_rgbled As String = "0"
    Public k_rgbwled As String = "0"
    Public k_pca9632 As String = "0"
    ' Neopixel Led
    Public k_neopixelled As String = "0"
    Public k_neopixeltype As String = "0"
    ''' <summary>
    ''' The pixel count is numeric; the LED type is stored as text.
    ''' </summary>
    Public k_neopixelpixels As Single = 0
    ' EVENT LED
    Public k_eventled As String = "0"
    ' HTML FORMAT
    Public k_jsonoutput As String = "0"
    ' TEST MODE
    Public k_testmode As String = "0"
    ' INCH MODE SUPPORT
    Public k_inchmodesupport As String = "0"
    ' NOZZLE CLEAN SYSTEM
    Public k_nozzlecleanfeature As String = "0"
    ''' <summary>
    ''' The clean path has a start and an end point, each with X, Y and Z, plus a numeric stroke
    ''' count and a triangle setting.
    ''' </summary>
    Public k_nozzlecleanstrokes As Single = 0
    Public k_nozzlecleantriangle As Single = 0
    Public k_nozzlecleanstart_x As Single = 0
    Public k_nozzlecleanstart_y As Single = 0
    Public k_nozzlecleanstart_z As Single = 0
    Public k_nozzlecleanend_x As Single = 0
    Public k_nozzlecleanend_y As Single = 0
    Public k_nozzlecleanend_z As Single = 0
    Public k_nozzlecleangoback As String = "0"
    ' NOZZLE PARK
    Public k_nozzleparkfeature As String = "0"
    ''' <summary>
    ''' Park position is three coordinates with two separate feed rates, one for XY and one for Z.
    ''' </summary>
    Public k_nozzleparkXpos As Single = 0
    Public k_nozzleparkYpos As Single = 0
    Public k_nozzleparkZpos As Single = 0
    Public k_nozzleparkXYfr As Single = 0
    Public k_nozzleparkZfr As Single = 0
    ' FILAMENT CHANGE
    Public k_filamentchangeenable As String = "0"
    ''' <summary>
    ''' Filament-change lengths come paired with a feed-rate field ending in fr, such as retract and
    ''' retractfr. Each pair is independent; nothing here relates a length to its rate.
    ''' </summary>
    Public k_filamentchangeretract As Single = 0
    Public k_filamentchangeretractfr As Single = 0
    Public k_filamentchangeunload As Single = 0
    Public k_filamentchangeunloadfr As Single = 0
    Public k_filamentchangeslowload As Single = 0
    Public k_filamentchangeslowloadfr As Single = 0
    Public k_filamentchangefastload As Single = 0
    Public k_filamentchangefastloadfr As Single = 0
    Public k_filamentchangeextrude As Single = 0
    Public k_filamentchangeextrudefr As Single = 0
    Public k_filamentchangeunloadretract As Single = 0
    Public k_filamentchangeunloadretractdelay As Single = 0
    Public k_filamentchangeunloadretractpurge As Single = 0
    Public k_filamentchangenozzletimeout As Single = 0
    Public k_filamentchangeprinteroff As Single = 0
    Public k_filamentchangenumberbeep As Single = 0
    Public k_filamentchangenosteppertimeout As String = "0"
    Public k_filamentchangeparkheadonpause As String = "0"
    Public k_filamentchangehomebefore As String = "0"
    Public k_filamentchangegcodes As String = "0"
    Public k_filamentchangeallextruder As String = "0"
    ' HEATER PINOUT
    Public k_heater0pin As String = "0"
    Public k_heater1pin As String = "0"
    Public k_heater2pin As String = "0"
    Public k_heater3pin As String = "0"
    Public k_heater4pin As String = "0"
    Public k_heater5pin As String = "0"
    Public k_heaterbedpin As String = "0"
    Public k_heaterbed1pin As String = "0"
    Public k_heaterbed2pin As String = "0"
    Public k_heaterbed3pin As String = "0"
    Public k_heaterchamberpin As String = "0"
    Public k_heaterchamber1pin As String = "0"
    Public k_heaterchamber2pin As String = "0"
    Public k_heaterchamber3pin As String = "0"
    Public k_heatercoolerpin As String = "0"
    ' TEMPERATURE SENSOR
    Public k_temp0pin As String = "0"
    Public k_temp1pin As String = "0"
    Public k_temp2pin As String = "0"
    Public k_temp3pin As String = "0"
    Public k_temp4pin As String = "0"
    Public k_temp5pin As String = "0"
    Public k_tempbedpin As String = "0"
    Public k_tempbed1pin As String = "0"
    Public k_tempbed2pin As String = "0"
    Public k_tempbed3pin As String = "0"
    Public k_tempchamberpin As String = "0"
    Public k_tempchamber1pin As String = "0"
    Public k_tempchamber2pin As String = "0"
    Public k_tempchamber3pin As String = "0"
    Public k_tempcoolerpin As String = "0"
    ' ENDSTOPS
    Public k_Xminpin As String = "0"
    Public k_Xmaxpin As String = "0"
    Public k_Yminpin As String = "0"
    Public k_Ymaxpin As String = "0"
    Public k_Zminpin As String = "0"
    Public k_Zmaxpin As String = "0"
    Public k_X2minpin As String = "0"
    Public k_X2maxpin As String = "0"
    Public k_Y2minpin As String = "0"
    Public k_Y2maxpin As String = "0"
    Public k_Z2minpin As String = "0"
    Public k_Z3minpin As String = "0"
    Public k_Z2maxpin As String = "0"
    Public k_Z3maxpin As String = "0"
    Public k_Zprobepin As String = "0"
    ' CS PIN
    Public k_Xcspin As String = "0"
    Public k_Ycspin As String = "0"
    Public k_Zcspin As String = "0"
    Public k_X2cspin As String = "0"
    Public k_Y2cspin As String = "0"
    Public k_Z2cspin As String = "0"
    Public k_Z3cspin As String = "0"
    Public k_E0cspin As String = "0"
    Public k_E1cspin As String = "0"
    Public k_E2cspin As String = "0"
    Public k_E3cspin As String = "0"
    Public k_E4cspin As String = "0"
    Public k_E5cspin As String = "0"
    'FAN PIN
    Public k_fanpin As String = "0"
    Public k_fan1pin As String = "0"
    Public k_fan2pin As String = "0"
    Public k_fan3pin As String = "0"
    Public k_fan4pin As String = "0"
    Public k_fan5pin As String = "0"
    ' PSON_PIN
    Public k_PSONpin As String = "0"
    Public k_beeperpin As String = "0"
    ' FILAMENT SENSOR
    Public k_filamentsensorpin As String = "0"
    ' FILAMENT RUNOUT SENSOR
    Public k_filrunoutdavpin As String = "0"
    Public k_filrunoutpin0 As String = "0"
    Public k_filrunoutpin1 As String = "0"
    Public k_filrunoutpin2 As String = "0"
    Public k_filrunoutpin3 As String = "0"
    Public k_filrunoutpin4 As String = "0"
    Public k_filrunoutpin5 As String = "0"
    ' POWER CONSUMPTION
    Public k_powerconsumptionpin As String = "0"
    Public k_doorpin As String = "0"
    Public k_powercheckpin As String = "0"
    ' CASELIGHT
    Public k_caselightpin As String = "0"
    ' RGBLED PIN
    Public k_rgbledRpin As String = "0"
    Public k_rgbledGpin As String = "0"
    Public k_rgbledBpin As String = "0"
    Public k_rgbledWpin As String = "0"
    ' LASER PIN
    Public k_laserpwrpin As String = "0"
    Public k_laserpwmpin As String = "0"
    Public k_laserperipheralspin As String = "0"
    Public k_laserperipheralsstatuspin As String = "0"
    Public k_cncrouterpin As String = "0"
    ' Neopixel Led
    Public k_neopixelpin As String = "0"
    ' DHT PIN
    Public k_dhtdatapin As String = "0"
    ' TACHO
    Public k_tacho0pin As String = "0"
    Public k_tacho1pin As String = "0"
    Public k_tacho2pin As String = "0"
    Public k_tacho3pin As String = "0"
    Public k_tacho4pin As String = "0"
    Public k_tacho5pin As String = "0"
    ' HOME PHASE
    Public k_Xhomephase As Single = 0
    Public k_Yhomephase As Single = 0
    Public k_Zhomephase As Single = 0
    Public k_END_DATA As Single = 0
    ' PROGRAM
    ''' <summary>
    ''' ConfigFile is the path of the Configuration_Overall.h in use. Arresto is set once the program
    ''' has begun to close, so the FormClosing that Application.Exit raises again returns at once.
    ''' </summary>
    Public ConfigFile As String = ""
    ''' <summary>
    ''' Starts False. Nothing in this module sets it back once it is True.
    ''' </summary>
    Public Arresto As Boolean = False
End Module
