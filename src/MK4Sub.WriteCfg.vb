Partial Module MK4Sub

    ''' <summary>
    ''' File goes straight to FileOpen, so a relative path resolves against the process's current
    ''' directory. Nothing is cleared first. With a missing or empty file the output is just the one
    ''' block, while a second call on the same path leaves two complete blocks, each with its own
    ''' markers and braces, one after the other. The method has no branches, so every entry below is
    ''' printed on every call, whatever the other values hold.
    ''' </summary>
    Public Function WriteCfg(ByVal File As String) As Boolean

        Dim Result As Boolean = False
        Dim intHandle As Integer
        ' FreeFile returns a file number not currently in use. FileOpen, each PrintLine and
        ' FileClose all address the file through this one number, so intHandle must stay unchanged
        ' from here to the close. Taking a fresh number on each call keeps this writer from
        ' colliding with any other file the program has open by number at the same time.
        intHandle = FreeFile()

        ' Append places the write position at the end and creates the file when it is absent, so
        ' earlier content is kept and the new block lands after it. OpenAccess.Write means the
        ' number can only be written, and OpenShare.Shared lets other processes open the same file
        ' while the lines are going out.
        FileOpen(intHandle, File, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        PrintLine(intHandle, "/* Below you will find the configuration string, that created with Configurator tool online configurator.example")
        ' The start marker and the end marker printed after the closing brace frame exactly the
        ' JSON text. The line after this one is the opening brace, and the line before the end
        ' marker is the closing brace, so the object can be cut out by taking everything between
        ' the two marker lines.
        PrintLine(intHandle, "========== Start configuration string ==========")
        ' Every entry line after this brace ends in a comma, including the closing lines of the
        ' nested motor objects. The one exception is the END_DATA line just before the final
        ' brace, which keeps the end of the object in JSON form.
        PrintLine(intHandle, "{")
        ' Bare entries take the variable's ToString text, which follows the current culture, and
        ' turn every comma into a dot. In a culture whose decimal separator is a comma, twelve and
        ' a half prints as 12,5. CStr leaves that string as it is, Replace gives 12.5, and the
        ' line reads "processor": 12.5, with no quotes. In a culture that already uses a dot,
        ' Replace finds nothing to change.
        PrintLine(intHandle, """processor"": " + CStr(k_processor.ToString()).Replace(",", ".") + ",")
        ' These entries call ToString on the variable itself, so a reference variable holding
        ' Nothing raises a NullReferenceException here, before this line is printed. The quoted
        ' entries never call a member on the variable, so the two forms react differently to an
        ' unset value.
        PrintLine(intHandle, """serial"": " + CStr(k_serial.ToString()).Replace(",", ".") + ",")
        ' Replace works on the whole text, not only on a decimal separator: text such as 1,2,3
        ' would be written as 1.2.3. The default ToString of the standard .NET numeric types adds
        ' no group separators, so for plain numbers the only comma it can produce is the decimal
        ' one.
        PrintLine(intHandle, """baudrates"": " + CStr(k_baudrates.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """serial2"": " + CStr(k_serial2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """baudrates2"": " + CStr(k_baudrates2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """blockbuffersize"": " + CStr(k_blockbuffersize.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """bufsize"": " + CStr(k_bufsize.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """txbuffersize"": " + CStr(k_txbuffersize.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """rxbuffersize"": " + CStr(k_rxbuffersize.ToString()).Replace(",", ".") + ",")
        ' Quoted entries skip the comma replacement, so their text is written exactly as CStr
        ' produces it in the current culture. Outside the free-text settings below, characters
        ' inside the value are not escaped before the closing quote is added. A string value that
        ' is Nothing concatenates as empty, giving "".
        PrintLine(intHandle, """serialxonxoff"": """ + CStr(k_serialxonxoff) + """,")
        ' Names and free-text settings are written in quotes. Their JSON value is always a string,
        ' whatever the variable's type, with each \ and " in it escaped as \\ and \".
        PrintLine(intHandle, """customname"": """ + CStr(k_customname).Replace("\", "\\").Replace("""", "\""") + """,")
        ' The Replace calls must run in this order: backslashes are doubled first, then each quote
        ' gets a backslash. Traced on the text C:\x "y", the first step gives C:\\x "y" and the
        ' second gives C:\\x \"y\". In the reverse order, a quote would first become \" and its
        ' new backslash would then be doubled to \\". In JSON that is an escaped backslash
        ' followed by a quote that ends the string early.
        PrintLine(intHandle, """customconfig"": """ + CStr(k_customconfig).Replace("\", "\\").Replace("""", "\""") + """,")
        PrintLine(intHandle, """machineuuid"": """ + CStr(k_machineuuid).Replace("\", "\\").Replace("""", "\""") + """,")

        ' Which form a key gets is fixed by its own line, not by the variable's type. Moving a key
        ' between the bare and the quoted pattern changes the JSON type a reader sees: a value of
        ' 2 written here gives "killMethod": 2, while the quoted pattern would give the string "2"
        ' for the same variable.
        PrintLine(intHandle, """killMethod"": " + CStr(k_killMethod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """notimeouts"": " + CStr(k_notimeouts.ToString()).Replace(",", ".") + ",")
        ' Quoted entries pass the variable straight to CStr and add the quotes around the result.
        ' For a Boolean, CStr yields True or False, so a set flag appears as "advancedok": "True",
        ' capitalised and in quotes rather than as a JSON true literal. The same holds for every
        ' quoted flag below.
        PrintLine(intHandle, """advancedok"": """ + CStr(k_advancedok) + """,")
        PrintLine(intHandle, """emergencyparser"": """ + CStr(k_emergencyparser) + """,")
        PrintLine(intHandle, """fastergcodeparser"": """ + CStr(k_fastergcodeparser) + """,")
        PrintLine(intHandle, """fastergcodeexecute"": """ + CStr(k_fastergcodeexecute) + """,")

        ' hostkeepalive and hostkeepalivesecond are written independently of each other: the
        ' quoted entry does not decide whether the number after it is printed, and the number is
        ' copied even when the quoted value reads False. The same holds for every later pair of
        ' this kind, such as dhtsupport and dhttype, or autotemp and autotempoldweight.
        PrintLine(intHandle, """hostkeepalive"": """ + CStr(k_hostkeepalive) + """,")
        PrintLine(intHandle, """hostkeepalivesecond"": " + CStr(k_hostkeepalivesecond.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """motherboards"": """ + CStr(k_motherboards) + """,")
        PrintLine(intHandle, """mechanism"": " + CStr(k_mechanism.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """power"": " + CStr(k_power.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """defaultpower"": """ + CStr(k_defaultpower) + """,")
        PrintLine(intHandle, """delayafterpower"": " + CStr(k_delayafterpower.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """powertimeout"": " + CStr(k_powertimeout.ToString()).Replace(",", ".") + ",")

        ' extruders does not control how many per-hotend lines follow. The sensor, limit, PID,
        ' autofan, heater pin and temperature pin groups below always print indexes 0 to 5, and
        ' the per-extruder motion groups always print E0 to E11, whatever value this entry holds.
        ' driverextruders likewise only has its text copied into the object.
        PrintLine(intHandle, """extruders"": " + CStr(k_extruders.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """driverextruders"": " + CStr(k_driverextruders.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """tempunitsupport"": """ + CStr(k_tempunitsupport) + """,")

        ' nbed and nchamber, written a few lines below, leave the bed and chamber groups at a
        ' fixed size. Each of those groups prints an unnumbered entry plus entries numbered 1 to
        ' 3, four in all, and each cooler group prints a single entry.
        PrintLine(intHandle, """bed"": """ + CStr(k_bed) + """,")
        PrintLine(intHandle, """chamber"": """ + CStr(k_chamber) + """,")
        PrintLine(intHandle, """cooler"": """ + CStr(k_cooler) + """,")
        PrintLine(intHandle, """nbed"": " + CStr(k_nbed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nchamber"": " + CStr(k_nchamber.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """dhtsupport"": """ + CStr(k_dhtsupport) + """,")
        PrintLine(intHandle, """dhttype"": " + CStr(k_dhttype.ToString()).Replace(",", ".") + ",")

        ' Six hotend sensor entries follow, for indexes 0 to 5, then four for the bed, four for
        ' the chamber and one for the cooler, fifteen quoted lines in all. The same fifteen-slot
        ' layout appears again later for the heater pins and for the temperature pins.
        PrintLine(intHandle, """tempsensor0"": """ + CStr(k_tempsensor0) + """,")
        PrintLine(intHandle, """tempsensor1"": """ + CStr(k_tempsensor1) + """,")
        PrintLine(intHandle, """tempsensor2"": """ + CStr(k_tempsensor2) + """,")
        PrintLine(intHandle, """tempsensor3"": """ + CStr(k_tempsensor3) + """,")
        PrintLine(intHandle, """tempsensor4"": """ + CStr(k_tempsensor4) + """,")
        PrintLine(intHandle, """tempsensor5"": """ + CStr(k_tempsensor5) + """,")

        PrintLine(intHandle, """tempsensorbed"": """ + CStr(k_tempsensorbed) + """,")
        PrintLine(intHandle, """tempsensorbed1"": """ + CStr(k_tempsensorbed1) + """,")
        PrintLine(intHandle, """tempsensorbed2"": """ + CStr(k_tempsensorbed2) + """,")
        PrintLine(intHandle, """tempsensorbed3"": """ + CStr(k_tempsensorbed3) + """,")

        PrintLine(intHandle, """tempsensorchamber"": """ + CStr(k_tempsensorchamber) + """,")
        PrintLine(intHandle, """tempsensorchamber1"": """ + CStr(k_tempsensorchamber1) + """,")
        PrintLine(intHandle, """tempsensorchamber2"": """ + CStr(k_tempsensorchamber2) + """,")
        PrintLine(intHandle, """tempsensorchamber3"": """ + CStr(k_tempsensorchamber3) + """,")

        PrintLine(intHandle, """tempsensorcooler"": """ + CStr(k_tempsensorcooler) + """,")

        PrintLine(intHandle, """seriesrs"": " + CStr(k_seriesrs.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """t9name"": """ + CStr(k_t9name) + """,")
        PrintLine(intHandle, """t9r25"": " + CStr(k_t9r25.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """t9betak"": " + CStr(k_t9betak.ToString()).Replace(",", ".") + ",")
        ' A negative bare value keeps its sign through the conversion, because Replace touches
        ' only commas. In a comma-decimal culture an offset printed as -1,5 becomes -1.5, and the
        ' line reads "ad595offset": -1.5 followed by the usual comma.
        PrintLine(intHandle, """ad595offset"": " + CStr(k_ad595offset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """ad595gain"": " + CStr(k_ad595gain.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """dummy998"": " + CStr(k_dummy998.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """dummy999"": " + CStr(k_dummy999.ToString()).Replace(",", ".") + ",")

        ' Nine upper limits are written: hotends 0 to 5, then the bed, the chamber and the cooler.
        ' The lower limits below use the same nine slots in the same order, so each maxtemp key
        ' has a mintemp partner with the same suffix, such as maxtempbed and mintempbed.
        PrintLine(intHandle, """maxtemp0"": " + CStr(k_maxtemp0.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxtemp1"": " + CStr(k_maxtemp1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxtemp2"": " + CStr(k_maxtemp2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxtemp3"": " + CStr(k_maxtemp3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxtemp4"": " + CStr(k_maxtemp4.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxtemp5"": " + CStr(k_maxtemp5.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """maxtempbed"": " + CStr(k_maxtempbed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxtempchamber"": " + CStr(k_maxtempchamber.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxtempcooler"": " + CStr(k_maxtempcooler.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """mintemp0"": " + CStr(k_mintemp0.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mintemp1"": " + CStr(k_mintemp1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mintemp2"": " + CStr(k_mintemp2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mintemp3"": " + CStr(k_mintemp3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mintemp4"": " + CStr(k_mintemp4.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mintemp5"": " + CStr(k_mintemp5.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """mintempbed"": " + CStr(k_mintempbed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mintempchamber"": " + CStr(k_mintempchamber.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mintempcooler"": " + CStr(k_mintempcooler.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxconsecutivelowtemp"": " + CStr(k_maxconsecutivelowtemp.ToString()).Replace(",", ".") + ",")

        ' Three preheat blocks follow with identical shape: one quoted label, then the hotend, bed
        ' and chamber temperatures and a fan speed as bare numbers. That is five lines per block
        ' and fifteen lines in all.
        PrintLine(intHandle, """preheat1label"": """ + CStr(k_preheat1label) + """,")
        PrintLine(intHandle, """preheat1hotendtemp"": " + CStr(k_preheat1hotendtemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat1bedtemp"": " + CStr(k_preheat1bedtemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat1chambertemp"": " + CStr(k_preheat1chambertemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat1fanspeed"": " + CStr(k_preheat1fanspeed.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """preheat2label"": """ + CStr(k_preheat2label) + """,")
        PrintLine(intHandle, """preheat2hotendtemp"": " + CStr(k_preheat2hotendtemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat2bedtemp"": " + CStr(k_preheat2bedtemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat2chambertemp"": " + CStr(k_preheat2chambertemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat2fanspeed"": " + CStr(k_preheat2fanspeed.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """preheat3label"": """ + CStr(k_preheat3label) + """,")
        PrintLine(intHandle, """preheat3hotendtemp"": " + CStr(k_preheat3hotendtemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat3bedtemp"": " + CStr(k_preheat3bedtemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat3chambertemp"": " + CStr(k_preheat3chambertemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """preheat3fanspeed"": " + CStr(k_preheat3fanspeed.ToString()).Replace(",", ".") + ",")

        ' autotempoldweight shows the fractional case. A weight that a comma-decimal culture
        ' prints as 0,98 is written as 0.98, and one already printed with a dot is left as it is.
        PrintLine(intHandle, """autotemp"": """ + CStr(k_autotemp) + """,")
        PrintLine(intHandle, """autotempoldweight"": " + CStr(k_autotempoldweight.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidtemp"": """ + CStr(k_pidtemp) + """,")
        PrintLine(intHandle, """pidmax"": " + CStr(k_pidmax.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """piddrivemin"": " + CStr(k_piddrivemin.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """piddrivemax"": " + CStr(k_piddrivemax.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidfunctionalrange"": " + CStr(k_pidfunctionalrange.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidautotunemenu"": """ + CStr(k_pidautotunemenu) + """,")
        PrintLine(intHandle, """pidextrusionrate"": """ + CStr(k_pidextrusionrate) + """,")
        PrintLine(intHandle, """lpqmaxlen"": " + CStr(k_lpqmaxlen.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """temphysteresis"": " + CStr(k_temphysteresis.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """tempinterval"": " + CStr(k_tempinterval.ToString()).Replace(",", ".") + ",")

        ' The hotend PID block prints four coefficients per index, in the order kp, ki, kd, kc,
        ' for indexes 0 to 5: twenty-four bare numbers. For a Double, a value of 0.025 prints as
        ' 0,025 in a comma-decimal culture and becomes 0.025. A very small Double may instead come
        ' out in exponent form, such as 1E-05, which Replace leaves as it is.
        PrintLine(intHandle, """pidkp0"": " + CStr(k_pidkp0.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidki0"": " + CStr(k_pidki0.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkd0"": " + CStr(k_pidkd0.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkc0"": " + CStr(k_pidkc0.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidkp1"": " + CStr(k_pidkp1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidki1"": " + CStr(k_pidki1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkd1"": " + CStr(k_pidkd1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkc1"": " + CStr(k_pidkc1.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidkp2"": " + CStr(k_pidkp2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidki2"": " + CStr(k_pidki2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkd2"": " + CStr(k_pidkd2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkc2"": " + CStr(k_pidkc2.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidkp3"": " + CStr(k_pidkp3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidki3"": " + CStr(k_pidki3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkd3"": " + CStr(k_pidkd3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkc3"": " + CStr(k_pidkc3.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidkp4"": " + CStr(k_pidkp4.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidki4"": " + CStr(k_pidki4.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkd4"": " + CStr(k_pidkd4.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkc4"": " + CStr(k_pidkc4.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidkp5"": " + CStr(k_pidkp5.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidki5"": " + CStr(k_pidki5.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkd5"": " + CStr(k_pidkd5.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidkc5"": " + CStr(k_pidkc5.ToString()).Replace(",", ".") + ",")

        ' The bed PID group opens with the quoted pidbedtemp entry and five bare settings. It then
        ' lists coefficient sets without a kc term: kp, ki and kd for the unnumbered set and for
        ' sets 1, 2 and 3, twelve lines. The chamber group after it has exactly the same layout,
        ' with chamber in the names.
        PrintLine(intHandle, """pidbedtemp"": """ + CStr(k_pidbedtemp) + """,")
        PrintLine(intHandle, """pidbedmax"": " + CStr(k_pidbedmax.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbeddrivemin"": " + CStr(k_pidbeddrivemin.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbeddrivemax"": " + CStr(k_pidbeddrivemax.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """bedhysteresis"": " + CStr(k_bedhysteresis.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """bedinterval"": " + CStr(k_bedinterval.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidbedkp"": " + CStr(k_pidbedkp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbedki"": " + CStr(k_pidbedki.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbedkd"": " + CStr(k_pidbedkd.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidbedkp1"": " + CStr(k_pidbedkp1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbedki1"": " + CStr(k_pidbedki1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbedkd1"": " + CStr(k_pidbedkd1.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidbedkp2"": " + CStr(k_pidbedkp2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbedki2"": " + CStr(k_pidbedki2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbedkd2"": " + CStr(k_pidbedkd2.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidbedkp3"": " + CStr(k_pidbedkp3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbedki3"": " + CStr(k_pidbedki3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidbedkd3"": " + CStr(k_pidbedkd3.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidchambertemp"": """ + CStr(k_pidchambertemp) + """,")
        PrintLine(intHandle, """pidchambermax"": " + CStr(k_pidchambermax.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberdrivemin"": " + CStr(k_pidchamberdrivemin.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberdrivemax"": " + CStr(k_pidchamberdrivemax.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """chamberhysteresis"": " + CStr(k_chamberhysteresis.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """chamberinterval"": " + CStr(k_chamberinterval.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidchamberkp"": " + CStr(k_pidchamberkp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberki"": " + CStr(k_pidchamberki.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberkd"": " + CStr(k_pidchamberkd.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidchamberkp1"": " + CStr(k_pidchamberkp1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberki1"": " + CStr(k_pidchamberki1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberkd1"": " + CStr(k_pidchamberkd1.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidchamberkp2"": " + CStr(k_pidchamberkp2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberki2"": " + CStr(k_pidchamberki2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberkd2"": " + CStr(k_pidchamberkd2.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidchamberkp3"": " + CStr(k_pidchamberkp3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberki3"": " + CStr(k_pidchamberki3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidchamberkd3"": " + CStr(k_pidchamberkd3.ToString()).Replace(",", ".") + ",")

        ' The cooler group starts like the bed and chamber groups, with one quoted entry and five
        ' bare settings. It has only the unnumbered kp, ki and kd set, so it ends after three
        ' coefficient lines.
        PrintLine(intHandle, """pidcoolertemp"": """ + CStr(k_pidcoolertemp) + """,")
        PrintLine(intHandle, """pidcoolermax"": " + CStr(k_pidcoolermax.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidcoolerdrivemin"": " + CStr(k_pidcoolerdrivemin.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidcoolerdrivemax"": " + CStr(k_pidcoolerdrivemax.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """coolerhysteresis"": " + CStr(k_coolerhysteresis.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """coolerinterval"": " + CStr(k_coolerinterval.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """pidcoolerkp"": " + CStr(k_pidcoolerkp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidcoolerki"": " + CStr(k_pidcoolerki.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """pidcoolerkd"": " + CStr(k_pidcoolerkd.ToString()).Replace(",", ".") + ",")
        ' The inverted-pin entries for heater, bed, chamber and cooler are all quoted, and so are
        ' the four thermal protection entries and adaptivefanspeed after them. A Boolean variable
        ' here therefore shows up as the string "True" or "False".
        PrintLine(intHandle, """invertedheaterpins"": """ + CStr(k_invertedheaterpins) + """,")
        PrintLine(intHandle, """invertedbedpin"": """ + CStr(k_invertedbedpin) + """,")
        PrintLine(intHandle, """invertedchamberpin"": """ + CStr(k_invertedchamberpin) + """,")
        PrintLine(intHandle, """invertedcoolerpin"": """ + CStr(k_invertedcoolerpin) + """,")
        PrintLine(intHandle, """thermalprotectionhotend"": """ + CStr(k_thermalprotectionhotend) + """,")
        PrintLine(intHandle, """thermalprotectionbed"": """ + CStr(k_thermalprotectionbed) + """,")
        PrintLine(intHandle, """thermalprotectionchamber"": """ + CStr(k_thermalprotectionchamber) + """,")
        PrintLine(intHandle, """thermalprotectioncooler"": """ + CStr(k_thermalprotectioncooler) + """,")
        PrintLine(intHandle, """adaptivefanspeed"": """ + CStr(k_adaptivefanspeed) + """,")
        ' Eight watch entries follow, a period and an increase for the hotend, the bed, the
        ' chamber and the cooler, in that order. Like the thermal protection period and hysteresis
        ' just before them, all eight are bare numbers.
        PrintLine(intHandle, """thermalprotectionperiod"": " + CStr(k_thermalprotectionperiod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """thermalprotectionhysteresis"": " + CStr(k_thermalprotectionhysteresis.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """watchtempperiod"": " + CStr(k_watchtempperiod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """watchtempincrease"": " + CStr(k_watchtempincrease.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """watchbedtempperiod"": " + CStr(k_watchbedtempperiod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """watchbedtempincrease"": " + CStr(k_watchbedtempincrease.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """watchchambertempperiod"": " + CStr(k_watchchambertempperiod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """watchchambertempincrease"": " + CStr(k_watchchambertempincrease.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """watchcoolertempperiod"": " + CStr(k_watchcoolertempperiod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """watchcoolertempincrease"": " + CStr(k_watchcoolertempincrease.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """uiprintername"": """ + CStr(k_uiprintername) + """,")
        PrintLine(intHandle, """endstopinterrupt"": """ + CStr(k_endstopinterrupt) + """,")
        ' Fifteen quoted endstop entries: min and max for X, Y and Z, then for X2, Y2 and Z2, then
        ' for Z3, and finally Zprobe. The pin entries near the end use the same fifteen names with
        ' a pin suffix, though there Z3minpin comes directly after Z2minpin. JSON members are
        ' matched by name, so that difference in order does not change what a parser reads.
        PrintLine(intHandle, """Xminendstop"": """ + CStr(k_Xminendstop) + """,")
        PrintLine(intHandle, """Xmaxendstop"": """ + CStr(k_Xmaxendstop) + """,")
        PrintLine(intHandle, """Yminendstop"": """ + CStr(k_Yminendstop) + """,")
        PrintLine(intHandle, """Ymaxendstop"": """ + CStr(k_Ymaxendstop) + """,")
        PrintLine(intHandle, """Zminendstop"": """ + CStr(k_Zminendstop) + """,")
        PrintLine(intHandle, """Zmaxendstop"": """ + CStr(k_Zmaxendstop) + """,")
        PrintLine(intHandle, """X2minendstop"": """ + CStr(k_X2minendstop) + """,")
        PrintLine(intHandle, """X2maxendstop"": """ + CStr(k_X2maxendstop) + """,")
        PrintLine(intHandle, """Y2minendstop"": """ + CStr(k_Y2minendstop) + """,")
        PrintLine(intHandle, """Y2maxendstop"": """ + CStr(k_Y2maxendstop) + """,")
        PrintLine(intHandle, """Z2minendstop"": """ + CStr(k_Z2minendstop) + """,")
        PrintLine(intHandle, """Z2maxendstop"": """ + CStr(k_Z2maxendstop) + """,")
        PrintLine(intHandle, """Z3minendstop"": """ + CStr(k_Z3minendstop) + """,")
        PrintLine(intHandle, """Z3maxendstop"": """ + CStr(k_Z3maxendstop) + """,")
        PrintLine(intHandle, """Zprobeendstop"": """ + CStr(k_Zprobeendstop) + """,")
        ' Homing is written per axis for X, Y, Z and E as four bare numbers. The four disable
        ' entries after them are quoted and follow the same axis order.
        PrintLine(intHandle, """Xhoming"": " + CStr(k_Xhoming.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Yhoming"": " + CStr(k_Yhoming.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zhoming"": " + CStr(k_Zhoming.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ehoming"": " + CStr(k_Ehoming.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """disableX"": """ + CStr(k_disableX) + """,")
        PrintLine(intHandle, """disableY"": """ + CStr(k_disableY) + """,")
        PrintLine(intHandle, """disableZ"": """ + CStr(k_disableZ) + """,")
        PrintLine(intHandle, """disableE"": """ + CStr(k_disableE) + """,")
        ' Each axis writes its max position before its min, going X, then Y, then Z. Swapping a
        ' pair only reorders lines; each key still carries its own variable.
        PrintLine(intHandle, """Xmaxpos"": " + CStr(k_Xmaxpos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xminpos"": " + CStr(k_Xminpos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ymaxpos"": " + CStr(k_Ymaxpos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Yminpos"": " + CStr(k_Yminpos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zmaxpos"": " + CStr(k_Zmaxpos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zminpos"": " + CStr(k_Zminpos.ToString()).Replace(",", ".") + ",")
        ' Zsafehoming is quoted, while its two coordinates ZsafehomingX and ZsafehomingY are bare.
        PrintLine(intHandle, """Zsafehoming"": """ + CStr(k_Zsafehoming) + """,")
        PrintLine(intHandle, """ZsafehomingX"": " + CStr(k_ZsafehomingX.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """ZsafehomingY"": " + CStr(k_ZsafehomingY.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zminheightbeforehoming"": " + CStr(k_Zminheightbeforehoming.ToString()).Replace(",", ".") + ",")
        ' The probe block mixes both forms. Zprobetype, the sled offset, the three axis offsets
        ' and the three probing speeds are bare numbers, zprobingrepeat is quoted, and its count
        ' Zproberepetitions and the four raise and low-point distances after it are bare again.
        PrintLine(intHandle, """Zprobetype"": " + CStr(k_Zprobetype.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zprobesledoffset"": " + CStr(k_Zprobesledoffset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xprobeoffset"": " + CStr(k_Xprobeoffset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Yprobeoffset"": " + CStr(k_Yprobeoffset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zprobeoffset"": " + CStr(k_Zprobeoffset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """xyprobespeed"": " + CStr(k_xyprobespeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """zprobespeedfast"": " + CStr(k_zprobespeedfast.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """zprobespeedslow"": " + CStr(k_zprobespeedslow.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """zprobingrepeat"": """ + CStr(k_zprobingrepeat) + """,")
        PrintLine(intHandle, """Zproberepetitions"": " + CStr(k_Zproberepetitions.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zraiseprobedeploystow"": " + CStr(k_Zraiseprobedeploystow.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zraisebetweenprobe"": " + CStr(k_Zraisebetweenprobe.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zraiseafterprobe"": " + CStr(k_Zraiseafterprobe.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zprobelowpoint"": " + CStr(k_Zprobelowpoint.ToString()).Replace(",", ".") + ",")
        ' bltouch5vmode and lcdbedlevel are quoted, the two LCD step and range values after them
        ' are bare, and levelingfadeheight goes back to quoted, so a numeric-looking fade height
        ' still reaches the object as a string.
        PrintLine(intHandle, """bltouch5vmode"": """ + CStr(k_bltouch5vmode) + """,")
        PrintLine(intHandle, """lcdbedlevel"": """ + CStr(k_lcdbedlevel) + """,")
        PrintLine(intHandle, """lcdzstep"": " + CStr(k_lcdzstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """lcdprobezrange"": " + CStr(k_lcdprobezrange.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """levelingfadeheight"": """ + CStr(k_levelingfadeheight) + """,")
        ' bedlevel and meshinset are bare, meshg28rest is quoted, and the two grid counts
        ' maxgridpointX and maxgridpointY are bare. The counts are written as given and are not
        ' compared with each other or with any range.
        PrintLine(intHandle, """bedlevel"": " + CStr(k_bedlevel.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """meshinset"": " + CStr(k_meshinset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """meshg28rest"": """ + CStr(k_meshg28rest) + """,")
        PrintLine(intHandle, """maxgridpointX"": " + CStr(k_maxgridpointX.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxgridpointY"": " + CStr(k_maxgridpointY.ToString()).Replace(",", ".") + ",")
        ' manualhomepos and bedcenter00 are quoted, and the three home positions for X, Y and Z
        ' that follow are bare.
        PrintLine(intHandle, """manualhomepos"": """ + CStr(k_manualhomepos) + """,")
        PrintLine(intHandle, """bedcenter00"": """ + CStr(k_bedcenter00) + """,")
        PrintLine(intHandle, """Xhomepos"": " + CStr(k_Xhomepos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Yhomepos"": " + CStr(k_Yhomepos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zhomepos"": " + CStr(k_Zhomepos.ToString()).Replace(",", ".") + ",")
        ' Per-axis motion for X, Y and Z is written as a series of triples in a fixed order. The
        ' order is steps per mm, max speed and manual speed, then three single minimum speeds,
        ' then max acceleration, two default accelerations, jerk, homing speed, bump distance and
        ' bump divisor. None of these values is checked, so a zero or negative value is copied
        ' into the object like any other.
        PrintLine(intHandle, """Xstepspermm"": " + CStr(k_Xstepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ystepspermm"": " + CStr(k_Ystepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zstepspermm"": " + CStr(k_Zstepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xmaxspeed"": " + CStr(k_Xmaxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ymaxspeed"": " + CStr(k_Ymaxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zmaxspeed"": " + CStr(k_Zmaxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xmanualspeed"": " + CStr(k_Xmanualspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ymanualspeed"": " + CStr(k_Ymanualspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zmanualspeed"": " + CStr(k_Zmanualspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """minimumspeed"": " + CStr(k_minimumspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """minimumtravelspeed"": " + CStr(k_minimumtravelspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """minimumplannerspeed"": " + CStr(k_minimumplannerspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xmaxacceleration"": " + CStr(k_Xmaxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ymaxacceleration"": " + CStr(k_Ymaxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zmaxacceleration"": " + CStr(k_Zmaxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """defaultacceleration"": " + CStr(k_defaultacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """defaulttravelacceleration"": " + CStr(k_defaulttravelacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxXjerk"": " + CStr(k_maxXjerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxYjerk"": " + CStr(k_maxYjerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxZjerk"": " + CStr(k_maxZjerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xhomingspeed"": " + CStr(k_Xhomingspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Yhomingspeed"": " + CStr(k_Yhomingspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zhomingspeed"": " + CStr(k_Zhomingspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """XbumpMM"": " + CStr(k_XbumpMM.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """YbumpMM"": " + CStr(k_YbumpMM.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """ZbumpMM"": " + CStr(k_ZbumpMM.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xbumpdivisor"": " + CStr(k_Xbumpdivisor.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ybumpdivisor"": " + CStr(k_Ybumpdivisor.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zbumpdivisor"": " + CStr(k_Zbumpdivisor.ToString()).Replace(",", ".") + ",")
        ' Hotend offsets are grouped by axis, then by extruder: X for E1, E2 and E3, then the same
        ' for Y, then for Z, nine lines in all. No E0 key is written, so these entries cover only
        ' extruders 1 to 3.
        PrintLine(intHandle, """hotendoffsetXE1"": " + CStr(k_hotendoffsetXE1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hotendoffsetXE2"": " + CStr(k_hotendoffsetXE2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hotendoffsetXE3"": " + CStr(k_hotendoffsetXE3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hotendoffsetYE1"": " + CStr(k_hotendoffsetYE1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hotendoffsetYE2"": " + CStr(k_hotendoffsetYE2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hotendoffsetYE3"": " + CStr(k_hotendoffsetYE3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hotendoffsetZE1"": " + CStr(k_hotendoffsetZE1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hotendoffsetZE2"": " + CStr(k_hotendoffsetZE2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hotendoffsetZE3"": " + CStr(k_hotendoffsetZE3.ToString()).Replace(",", ".") + ",")
        ' hysteresis is quoted, while the three per-axis distances and hysteresiscorrection are
        ' bare. A distance printed as 0,1 in a comma-decimal culture is written as 0.1.
        PrintLine(intHandle, """hysteresis"": """ + CStr(k_hysteresis) + """,")
        PrintLine(intHandle, """hysteresisXmm"": " + CStr(k_hysteresisXmm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hysteresisYmm"": " + CStr(k_hysteresisYmm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hysteresisZmm"": " + CStr(k_hysteresisZmm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """hysteresiscorrection"": " + CStr(k_hysteresiscorrection.ToString()).Replace(",", ".") + ",")
        ' Per-extruder motion values run from E0 to E11. Steps per mm, max speed, max
        ' acceleration, retract acceleration and jerk each get twelve entries, sixty lines in all.
        ' The microstep, current, direction and driver-type groups further down stop at E5.
        PrintLine(intHandle, """E0stepspermm"": " + CStr(k_E0stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E1stepspermm"": " + CStr(k_E1stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E2stepspermm"": " + CStr(k_E2stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E3stepspermm"": " + CStr(k_E3stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E4stepspermm"": " + CStr(k_E4stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E5stepspermm"": " + CStr(k_E5stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E6stepspermm"": " + CStr(k_E6stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E7stepspermm"": " + CStr(k_E7stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E8stepspermm"": " + CStr(k_E8stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E9stepspermm"": " + CStr(k_E9stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E10stepspermm"": " + CStr(k_E10stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E11stepspermm"": " + CStr(k_E11stepspermm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E0maxspeed"": " + CStr(k_E0maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E1maxspeed"": " + CStr(k_E1maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E2maxspeed"": " + CStr(k_E2maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E3maxspeed"": " + CStr(k_E3maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E4maxspeed"": " + CStr(k_E4maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E5maxspeed"": " + CStr(k_E5maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E6maxspeed"": " + CStr(k_E6maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E7maxspeed"": " + CStr(k_E7maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E8maxspeed"": " + CStr(k_E8maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E9maxspeed"": " + CStr(k_E9maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E10maxspeed"": " + CStr(k_E10maxspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E11maxspeed"": " + CStr(k_E11maxspeed.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """E0maxacceleration"": " + CStr(k_E0maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E1maxacceleration"": " + CStr(k_E1maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E2maxacceleration"": " + CStr(k_E2maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E3maxacceleration"": " + CStr(k_E3maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E4maxacceleration"": " + CStr(k_E4maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E5maxacceleration"": " + CStr(k_E5maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E6maxacceleration"": " + CStr(k_E6maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E7maxacceleration"": " + CStr(k_E7maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E8maxacceleration"": " + CStr(k_E8maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E9maxacceleration"": " + CStr(k_E9maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E10maxacceleration"": " + CStr(k_E10maxacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E11maxacceleration"": " + CStr(k_E11maxacceleration.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """E0retractacceleration"": " + CStr(k_E0retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E1retractacceleration"": " + CStr(k_E1retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E2retractacceleration"": " + CStr(k_E2retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E3retractacceleration"": " + CStr(k_E3retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E4retractacceleration"": " + CStr(k_E4retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E5retractacceleration"": " + CStr(k_E5retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E6retractacceleration"": " + CStr(k_E6retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E7retractacceleration"": " + CStr(k_E7retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E8retractacceleration"": " + CStr(k_E8retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E9retractacceleration"": " + CStr(k_E9retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E10retractacceleration"": " + CStr(k_E10retractacceleration.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E11retractacceleration"": " + CStr(k_E11retractacceleration.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """maxE0jerk"": " + CStr(k_maxE0jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE1jerk"": " + CStr(k_maxE1jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE2jerk"": " + CStr(k_maxE2jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE3jerk"": " + CStr(k_maxE3jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE4jerk"": " + CStr(k_maxE4jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE5jerk"": " + CStr(k_maxE5jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE6jerk"": " + CStr(k_maxE6jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE7jerk"": " + CStr(k_maxE7jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE8jerk"": " + CStr(k_maxE8jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE9jerk"": " + CStr(k_maxE9jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE10jerk"": " + CStr(k_maxE10jerk.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """maxE11jerk"": " + CStr(k_maxE11jerk.ToString()).Replace(",", ".") + ",")
        ' Emanualspeed is a single bare value shared by all extruders, unlike the per-extruder
        ' groups above it.
        PrintLine(intHandle, """Emanualspeed"": " + CStr(k_Emanualspeed.ToString()).Replace(",", ".") + ",")
        ' The delta block is all bare numbers up to deltahomesafezone. It covers the segment
        ' settings, the rod, smooth-rod, effector and carriage geometry, the printer radius and
        ' height, then the per-tower values, the deploy and retract points and
        ' deltaautocalibration.
        PrintLine(intHandle, """deltasegmentpersecond"": " + CStr(k_deltasegmentpersecond.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltasegmentpersecondmove"": " + CStr(k_deltasegmentpersecondmove.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltasegmentperline"": " + CStr(k_deltasegmentperline.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltadiagonalrod"": " + CStr(k_deltadiagonalrod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltasmoothrodoffset"": " + CStr(k_deltasmoothrodoffset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaeffectoroffset"": " + CStr(k_deltaeffectoroffset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltacarriageoffset"": " + CStr(k_deltacarriageoffset.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaprinterradius"": " + CStr(k_deltaprinterradius.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaheight"": " + CStr(k_deltaheight.ToString()).Replace(",", ".") + ",")
        ' Tower values come in four sets of three: endstop, angle, radius and diagonal rod, each
        ' listing towers A, B and C. An angle whose text is 210,5 in a comma-decimal culture is
        ' written as 210.5.
        PrintLine(intHandle, """towerAendstop"": " + CStr(k_towerAendstop.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerBendstop"": " + CStr(k_towerBendstop.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerCendstop"": " + CStr(k_towerCendstop.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerAangle"": " + CStr(k_towerAangle.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerBangle"": " + CStr(k_towerBangle.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerCangle"": " + CStr(k_towerCangle.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerAradius"": " + CStr(k_towerAradius.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerBradius"": " + CStr(k_towerBradius.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerCradius"": " + CStr(k_towerCradius.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerAdiagonalrod"": " + CStr(k_towerAdiagonalrod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerBdiagonalrod"": " + CStr(k_towerBdiagonalrod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """towerCdiagonalrod"": " + CStr(k_towerCdiagonalrod.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaautoprecision"": " + CStr(k_deltaautoprecision.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaautogrid"": " + CStr(k_deltaautogrid.ToString()).Replace(",", ".") + ",")
        ' The deploy and retract coordinates each have a start and an end point with X, Y and Z,
        ' so the two groups make twelve bare lines, with deploy first.
        PrintLine(intHandle, """deltaXdeploystart"": " + CStr(k_deltaXdeploystart.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaYdeploystart"": " + CStr(k_deltaYdeploystart.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaZdeploystart"": " + CStr(k_deltaZdeploystart.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaXdeployend"": " + CStr(k_deltaXdeployend.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaYdeployend"": " + CStr(k_deltaYdeployend.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaZdeployend"": " + CStr(k_deltaZdeployend.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """deltaXretractstart"": " + CStr(k_deltaXretractstart.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaYretractstart"": " + CStr(k_deltaYretractstart.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaZretractstart"": " + CStr(k_deltaZretractstart.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaXretractend"": " + CStr(k_deltaXretractend.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaYretractend"": " + CStr(k_deltaYretractend.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """deltaZretractend"": " + CStr(k_deltaZretractend.ToString()).Replace(",", ".") + ",")

        PrintLine(intHandle, """deltaautocalibration"": " + CStr(k_deltaautocalibration.ToString()).Replace(",", ".") + ",")
        ' deltahomesafezone and deltahomeonpower are quoted, which ends the run of bare delta
        ' values.
        PrintLine(intHandle, """deltahomesafezone"": """ + CStr(k_deltahomesafezone) + """,")
        PrintLine(intHandle, """deltahomeonpower"": """ + CStr(k_deltahomeonpower) + """,")
        ' Five quoted language entries are written: lcdlanguages, then lcdlanguages1 to
        ' lcdlanguages4.
        PrintLine(intHandle, """lcdlanguages"": """ + CStr(k_lcdlanguages) + """,")
        PrintLine(intHandle, """lcdlanguages1"": """ + CStr(k_lcdlanguages1) + """,")
        PrintLine(intHandle, """lcdlanguages2"": """ + CStr(k_lcdlanguages2) + """,")
        PrintLine(intHandle, """lcdlanguages3"": """ + CStr(k_lcdlanguages3) + """,")
        PrintLine(intHandle, """lcdlanguages4"": """ + CStr(k_lcdlanguages4) + """,")
        ' displays and the two encoder values are bare, while the four invert entries and
        ' lcdspeaker after them are quoted.
        PrintLine(intHandle, """displays"": " + CStr(k_displays.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """encoderpulsesstep"": " + CStr(k_encoderpulsesstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """encoderstepmenu"": " + CStr(k_encoderstepmenu.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """invertclickbutton"": """ + CStr(k_invertclickbutton) + """,")
        PrintLine(intHandle, """invertbackbutton"": """ + CStr(k_invertbackbutton) + """,")
        PrintLine(intHandle, """invertrotaryswitch"": """ + CStr(k_invertrotaryswitch) + """,")
        PrintLine(intHandle, """invertmenudirection"": """ + CStr(k_invertmenudirection) + """,")
        PrintLine(intHandle, """lcdspeaker"": """ + CStr(k_lcdspeaker) + """,")
        ' The three nextion values are bare and nextionGFX is quoted. A whole number has no comma
        ' under the default ToString format in any culture, so for such values Replace changes
        ' nothing.
        PrintLine(intHandle, """nextion_model"": " + CStr(k_nextion_model.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nextion_port"": " + CStr(k_nextion_port.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nextion_baud"": " + CStr(k_nextion_baud.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nextionGFX"": """ + CStr(k_nextionGFX) + """,")
        ' The four progress bar values are all bare numbers.
        PrintLine(intHandle, """lcdprogressbar"": " + CStr(k_lcdprogressbar.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """lcdprogressbarbartime"": " + CStr(k_lcdprogressbarbartime.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """lcdprogressbarmsgtime"": " + CStr(k_lcdprogressbarmsgtime.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """lcdprogressbarmsgexpire"": " + CStr(k_lcdprogressbarmsgexpire.ToString()).Replace(",", ".") + ",")
        ' doublequadstepping, junctiondeviation, bezierjerk and stepsmoothing are quoted, while
        ' junctiondeviationfactor and the three stepper timing values between them are bare.
        PrintLine(intHandle, """doublequadstepping"": """ + CStr(k_doublequadstepping) + """,")
        PrintLine(intHandle, """junctiondeviation"": """ + CStr(k_junctiondeviation) + """,")
        PrintLine(intHandle, """junctiondeviationfactor"": " + CStr(k_junctiondeviationfactor.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """bezierjerk"": """ + CStr(k_bezierjerk) + """,")
        PrintLine(intHandle, """stepperpulse"": " + CStr(k_stepperpulse.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """stepperrate"": " + CStr(k_stepperrate.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """directiondelay"": " + CStr(k_directiondelay.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """stepsmoothing"": """ + CStr(k_stepsmoothing) + """,")
        ' Twelve quoted entries follow, three per set in the order ...twostepper, ...vs...dir,
        ' ...twoendstop. The sets are X with X2, Y with Y2 and Z with Z2, and a fourth set uses
        ' the names Zthreestepper, Z3vsZdir and Zthreeendstop.
        PrintLine(intHandle, """Xtwostepper"": """ + CStr(k_Xtwostepper) + """,")
        PrintLine(intHandle, """X2vsXdir"": """ + CStr(k_X2vsXdir) + """,")
        PrintLine(intHandle, """Xtwoendstop"": """ + CStr(k_Xtwoendstop) + """,")
        PrintLine(intHandle, """Ytwostepper"": """ + CStr(k_Ytwostepper) + """,")
        PrintLine(intHandle, """Y2vsYdir"": """ + CStr(k_Y2vsYdir) + """,")
        PrintLine(intHandle, """Ytwoendstop"": """ + CStr(k_Ytwoendstop) + """,")
        PrintLine(intHandle, """Ztwostepper"": """ + CStr(k_Ztwostepper) + """,")
        PrintLine(intHandle, """Z2vsZdir"": """ + CStr(k_Z2vsZdir) + """,")
        PrintLine(intHandle, """Ztwoendstop"": """ + CStr(k_Ztwoendstop) + """,")
        PrintLine(intHandle, """Zthreestepper"": """ + CStr(k_Zthreestepper) + """,")
        PrintLine(intHandle, """Z3vsZdir"": """ + CStr(k_Z3vsZdir) + """,")
        PrintLine(intHandle, """Zthreeendstop"": """ + CStr(k_Zthreeendstop) + """,")
        ' extencoder is quoted, and its two step values are bare.
        PrintLine(intHandle, """extencoder"": """ + CStr(k_extencoder) + """,")
        PrintLine(intHandle, """extencodererrorstep"": " + CStr(k_extencodererrorstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """extencoderminstep"": " + CStr(k_extencoderminstep.ToString()).Replace(",", ".") + ",")
        ' Microstep and current each list X, Y, Z and E0 to E5, nine bare values per group. There
        ' are no entries for E6 to E11 here, even though the motion groups above include them.
        PrintLine(intHandle, """Xmicrostep"": " + CStr(k_Xmicrostep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ymicrostep"": " + CStr(k_Ymicrostep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zmicrostep"": " + CStr(k_Zmicrostep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E0microstep"": " + CStr(k_E0microstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E1microstep"": " + CStr(k_E1microstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E2microstep"": " + CStr(k_E2microstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E3microstep"": " + CStr(k_E3microstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E4microstep"": " + CStr(k_E4microstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E5microstep"": " + CStr(k_E5microstep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xcurrent"": " + CStr(k_Xcurrent.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ycurrent"": " + CStr(k_Ycurrent.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zcurrent"": " + CStr(k_Zcurrent.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E0current"": " + CStr(k_E0current.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E1current"": " + CStr(k_E1current.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E2current"": " + CStr(k_E2current.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E3current"": " + CStr(k_E3current.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E4current"": " + CStr(k_E4current.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E5current"": " + CStr(k_E5current.ToString()).Replace(",", ".") + ",")
        ' Enable inversion is written as four bare values, for X, Y, Z and a single E. Step
        ' inversion is four quoted values, and direction inversion is nine quoted values with
        ' separate entries for E0 to E5. The same kind of setting thus appears in two forms and at
        ' two extruder granularities.
        PrintLine(intHandle, """Xinvertenable"": " + CStr(k_Xinvertenable.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Yinvertenable"": " + CStr(k_Yinvertenable.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zinvertenable"": " + CStr(k_Zinvertenable.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Einvertenable"": " + CStr(k_Einvertenable.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Xinvertstep"": """ + CStr(k_Xinvertstep) + """,")
        PrintLine(intHandle, """Yinvertstep"": """ + CStr(k_Yinvertstep) + """,")
        PrintLine(intHandle, """Zinvertstep"": """ + CStr(k_Zinvertstep) + """,")
        PrintLine(intHandle, """Einvertstep"": """ + CStr(k_Einvertstep) + """,")
        PrintLine(intHandle, """Xinvertdir"": """ + CStr(k_Xinvertdir) + """,")
        PrintLine(intHandle, """Yinvertdir"": """ + CStr(k_Yinvertdir) + """,")
        PrintLine(intHandle, """Zinvertdir"": """ + CStr(k_Zinvertdir) + """,")
        PrintLine(intHandle, """E0invertdir"": """ + CStr(k_E0invertdir) + """,")
        PrintLine(intHandle, """E1invertdir"": """ + CStr(k_E1invertdir) + """,")
        PrintLine(intHandle, """E2invertdir"": """ + CStr(k_E2invertdir) + """,")
        PrintLine(intHandle, """E3invertdir"": """ + CStr(k_E3invertdir) + """,")
        PrintLine(intHandle, """E4invertdir"": """ + CStr(k_E4invertdir) + """,")
        PrintLine(intHandle, """E5invertdir"": """ + CStr(k_E5invertdir) + """,")
        ' Thirteen quoted driver-type entries are written: X, Y, Z, X2, Y2, Z2, Z3 and E0 to E5.
        ' This is the same set of motors that gets nested motor objects and chip-select pin
        ' entries later on.
        PrintLine(intHandle, """Xdrivertype"": """ + CStr(k_Xdrivertype) + """,")
        PrintLine(intHandle, """Ydrivertype"": """ + CStr(k_Ydrivertype) + """,")
        PrintLine(intHandle, """Zdrivertype"": """ + CStr(k_Zdrivertype) + """,")
        PrintLine(intHandle, """X2drivertype"": """ + CStr(k_X2drivertype) + """,")
        PrintLine(intHandle, """Y2drivertype"": """ + CStr(k_Y2drivertype) + """,")
        PrintLine(intHandle, """Z2drivertype"": """ + CStr(k_Z2drivertype) + """,")
        PrintLine(intHandle, """Z3drivertype"": """ + CStr(k_Z3drivertype) + """,")
        PrintLine(intHandle, """E0drivertype"": """ + CStr(k_E0drivertype) + """,")
        PrintLine(intHandle, """E1drivertype"": """ + CStr(k_E1drivertype) + """,")
        PrintLine(intHandle, """E2drivertype"": """ + CStr(k_E2drivertype) + """,")
        PrintLine(intHandle, """E3drivertype"": """ + CStr(k_E3drivertype) + """,")
        PrintLine(intHandle, """E4drivertype"": """ + CStr(k_E4drivertype) + """,")
        PrintLine(intHandle, """E5drivertype"": """ + CStr(k_E5drivertype) + """,")
        ' softpwmspeed and the four fan PWM values are bare. autofan0 to autofan5, one per hotend
        ' index from 0 to 5, are bare too.
        PrintLine(intHandle, """softpwmspeed"": " + CStr(k_softpwmspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """fanminpwm"": " + CStr(k_fanminpwm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """fanmaxpwm"": " + CStr(k_fanmaxpwm.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """fanpwmfreq"": " + CStr(k_fanpwmfreq.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """fankickstarttime"": " + CStr(k_fankickstarttime.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """autofan0"": " + CStr(k_autofan0.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """autofan1"": " + CStr(k_autofan1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """autofan2"": " + CStr(k_autofan2.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """autofan3"": " + CStr(k_autofan3.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """autofan4"": " + CStr(k_autofan4.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """autofan5"": " + CStr(k_autofan5.ToString()).Replace(",", ".") + ",")

        ' The three Ecooler values and the three controller fan values are all bare numbers.
        PrintLine(intHandle, """Ecoolertemp"": " + CStr(k_Ecoolertemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ecoolerspeed"": " + CStr(k_Ecoolerspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Ecoolerminspeed"": " + CStr(k_Ecoolerminspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """controllerfansec"": " + CStr(k_controllerfansec.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """controllerfanspeed"": " + CStr(k_controllerfanspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """controllerfanminspeed"": " + CStr(k_controllerfanminspeed.ToString()).Replace(",", ".") + ",")

        ' The tool-change settings start with a bare Z raise and three quoted entries, then four
        ' bare filament lengths and speeds. Key names such as toolfilamentlenght and
        ' extrudemaxlenght are written exactly as spelled here, and a reader must use the same
        ' spelling to find them.
        PrintLine(intHandle, """toolzraise"": " + CStr(k_toolzraise.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """toolpark"": """ + CStr(k_toolpark) + """,")
        PrintLine(intHandle, """toolnoreturn"": """ + CStr(k_toolnoreturn) + """,")
        PrintLine(intHandle, """toolfilamentswap"": """ + CStr(k_toolfilamentswap) + """,")
        PrintLine(intHandle, """toolfilamentlenght"": " + CStr(k_toolfilamentlenght.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """toolfilamentpurge"": " + CStr(k_toolfilamentpurge.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """toolfilamentspeed"": " + CStr(k_toolfilamentspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """toolfilamentprimespeed"": " + CStr(k_toolfilamentprimespeed.ToString()).Replace(",", ".") + ",")
        ' defaultfilamentdia is a typical decimal: the text 1,75 from a comma-decimal culture is
        ' written as 1.75. dangerousextrude and lengthextrude are quoted, while extrudemintemp and
        ' extrudemaxlenght are bare.
        PrintLine(intHandle, """defaultfilamentdia"": " + CStr(k_defaultfilamentdia.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """dangerousextrude"": """ + CStr(k_dangerousextrude) + """,")
        PrintLine(intHandle, """extrudemintemp"": " + CStr(k_extrudemintemp.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """lengthextrude"": """ + CStr(k_lengthextrude) + """,")
        PrintLine(intHandle, """extrudemaxlenght"": " + CStr(k_extrudemaxlenght.ToString()).Replace(",", ".") + ",")
        ' singlenozzle, baricuda, colormixingextruder and mixingsteppers are quoted, while
        ' virtualtools, the next line, is bare.
        PrintLine(intHandle, """singlenozzle"": """ + CStr(k_singlenozzle) + """,")
        PrintLine(intHandle, """baricuda"": """ + CStr(k_baricuda) + """,")
        PrintLine(intHandle, """colormixingextruder"": """ + CStr(k_colormixingextruder) + """,")
        PrintLine(intHandle, """mixingsteppers"": """ + CStr(k_mixingsteppers) + """,")
        PrintLine(intHandle, """virtualtools"": " + CStr(k_virtualtools.ToString()).Replace(",", ".") + ",")
        ' The mkr4 group writes a quoted entry, a quoted inversion entry, then three bare pin
        ' values, E0E1pin, E0E2pin and E1E3pin. Unlike the pin entries near the end of the object,
        ' these have no quotes, so they appear as bare values; EX1pin and EX2pin after mkr6 and
        ' mkr12 are written the same way.
        PrintLine(intHandle, """mkr4"": """ + CStr(k_mkr4) + """,")
        PrintLine(intHandle, """invertrelepin"": """ + CStr(k_invertrelepin) + """,")
        PrintLine(intHandle, """E0E1pin"": " + CStr(k_E0E1pin.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E0E2pin"": " + CStr(k_E0E2pin.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """E1E3pin"": " + CStr(k_E1E3pin.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mkr6"": """ + CStr(k_mkr6) + """,")
        PrintLine(intHandle, """mkr12"": """ + CStr(k_mkr12) + """,")
        PrintLine(intHandle, """EX1pin"": " + CStr(k_EX1pin.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """EX2pin"": " + CStr(k_EX2pin.ToString()).Replace(",", ".") + ",")
        ' mmu2 and mmu2mode12 are quoted, while mmu2serial and mmu2rstpin are bare.
        PrintLine(intHandle, """mmu2"": """ + CStr(k_mmu2) + """,")
        PrintLine(intHandle, """mmu2serial"": " + CStr(k_mmu2serial.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """mmu2mode12"": """ + CStr(k_mmu2mode12) + """,")
        PrintLine(intHandle, """mmu2rstpin"": " + CStr(k_mmu2rstpin.ToString()).Replace(",", ".") + ",")
        ' The two dondolo switches are quoted, and the three servo values and the delay are bare.
        PrintLine(intHandle, """dondolo"": """ + CStr(k_dondolo) + """,")
        PrintLine(intHandle, """dondolodualmotor"": """ + CStr(k_dondolodualmotor) + """,")
        PrintLine(intHandle, """dondoloservo"": " + CStr(k_dondoloservo.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """dondoloservoe0"": " + CStr(k_dondoloservoe0.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """dondoloservoe1"": " + CStr(k_dondoloservoe1.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """dondolodelay"": " + CStr(k_dondolodelay.ToString()).Replace(",", ".") + ",")
        ' workspace and the four endstop behaviour entries after it are all quoted.
        PrintLine(intHandle, """workspace"": """ + CStr(k_workspace) + """,")
        PrintLine(intHandle, """softwareminendstop"": """ + CStr(k_softwareminendstop) + """,")
        PrintLine(intHandle, """softwaremaxendstop"": """ + CStr(k_softwaremaxendstop) + """,")
        PrintLine(intHandle, """endstoponlyforhome"": """ + CStr(k_endstoponlyforhome) + """,")
        PrintLine(intHandle, """abortendstophit"": """ + CStr(k_abortendstophit) + """,")
        ' servos is quoted, and numservos, Zservo and the two servo angles are bare.
        ' servodeactivate is quoted and its delay is bare.
        PrintLine(intHandle, """servos"": """ + CStr(k_servos) + """,")
        PrintLine(intHandle, """numservos"": " + CStr(k_numservos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zservo"": " + CStr(k_Zservo.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """angleextendservosZ"": " + CStr(k_angleextendservosZ.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """angleretractservosZ"": " + CStr(k_angleretractservosZ.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """servodeactivate"": """ + CStr(k_servodeactivate) + """,")
        PrintLine(intHandle, """servodeactivatedelay"": " + CStr(k_servodeactivatedelay.ToString()).Replace(",", ".") + ",")
        ' The three homing-order entries and the four babystepping entries are all quoted.
        PrintLine(intHandle, """quickhome"": """ + CStr(k_quickhome) + """,")
        PrintLine(intHandle, """homeYbeforeX"": """ + CStr(k_homeYbeforeX) + """,")
        PrintLine(intHandle, """homeXYbeforeZ"": """ + CStr(k_homeXYbeforeZ) + """,")
        PrintLine(intHandle, """babystepping"": """ + CStr(k_babystepping) + """,")
        PrintLine(intHandle, """babysteppingXY"": """ + CStr(k_babysteppingXY) + """,")
        PrintLine(intHandle, """babysteppingZprobe"": """ + CStr(k_babysteppingZprobe) + """,")
        PrintLine(intHandle, """babysteppingdoubleclick"": """ + CStr(k_babysteppingdoubleclick) + """,")
        ' filamentsensor is quoted, followed by one bare extruder index and three bare diameters.
        ' A diameter printed as 1,55 becomes 1.55. The LCD and runout entries are quoted except
        ' filamentrunoutdistance, and the six per-index sensor entries 0 to 5 are quoted.
        PrintLine(intHandle, """filamentsensor"": """ + CStr(k_filamentsensor) + """,")
        PrintLine(intHandle, """filamentsensorextruder"": " + CStr(k_filamentsensorextruder.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentsensormaxdia"": " + CStr(k_filamentsensormaxdia.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentsensormindia"": " + CStr(k_filamentsensormindia.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentsensordia"": " + CStr(k_filamentsensordia.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentsensorlcd"": """ + CStr(k_filamentsensorlcd) + """,")
        PrintLine(intHandle, """filamentrunout"": """ + CStr(k_filamentrunout) + """,")
        PrintLine(intHandle, """filamentrunoutdav"": """ + CStr(k_filamentrunoutdav) + """,")
        PrintLine(intHandle, """filamentrunoutdistance"": " + CStr(k_filamentrunoutdistance.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentrunoutscript"": """ + CStr(k_filamentrunoutscript) + """,")
        PrintLine(intHandle, """filamentsensor0"": """ + CStr(k_filamentsensor0) + """,")
        PrintLine(intHandle, """filamentsensor1"": """ + CStr(k_filamentsensor1) + """,")
        PrintLine(intHandle, """filamentsensor2"": """ + CStr(k_filamentsensor2) + """,")
        PrintLine(intHandle, """filamentsensor3"": """ + CStr(k_filamentsensor3) + """,")
        PrintLine(intHandle, """filamentsensor4"": """ + CStr(k_filamentsensor4) + """,")
        PrintLine(intHandle, """filamentsensor5"": """ + CStr(k_filamentsensor5) + """,")
        ' The power consumption, door and power check entries, five in all, and the three case
        ' light entries are quoted, while caselightbrightness is bare.
        PrintLine(intHandle, """powerconsumption"": """ + CStr(k_powerconsumption) + """,")
        PrintLine(intHandle, """dooropen"": """ + CStr(k_dooropen) + """,")
        PrintLine(intHandle, """doorendstop"": """ + CStr(k_doorendstop) + """,")
        PrintLine(intHandle, """powercheck"": """ + CStr(k_powercheck) + """,")
        PrintLine(intHandle, """powercheckendstop"": """ + CStr(k_powercheckendstop) + """,")
        PrintLine(intHandle, """caselight"": """ + CStr(k_caselight) + """,")
        PrintLine(intHandle, """caselightinvert"": """ + CStr(k_caselightinvert) + """,")
        PrintLine(intHandle, """caselightdefault"": """ + CStr(k_caselightdefault) + """,")
        PrintLine(intHandle, """caselightbrightness"": " + CStr(k_caselightbrightness.ToString()).Replace(",", ".") + ",")
        ' eeprom, eepromsd and eepromchitchat are quoted, and sdsupport and sdspeed are bare. Then
        ' come three quoted SD entries and a bare restart time.
        PrintLine(intHandle, """eeprom"": """ + CStr(k_eeprom) + """,")
        PrintLine(intHandle, """eepromsd"": """ + CStr(k_eepromsd) + """,")
        PrintLine(intHandle, """eepromchitchat"": """ + CStr(k_eepromchitchat) + """,")
        PrintLine(intHandle, """sdsupport"": " + CStr(k_sdsupport.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """sdspeed"": " + CStr(k_sdspeed.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """sddisableddetect"": """ + CStr(k_sddisableddetect) + """,")
        PrintLine(intHandle, """sddetectinverted"": """ + CStr(k_sddetectinverted) + """,")
        PrintLine(intHandle, """sdrestart"": """ + CStr(k_sdrestart) + """,")
        PrintLine(intHandle, """sdrestarttime"": " + CStr(k_sdrestarttime.ToString()).Replace(",", ".") + ",")
        ' laserbeam is quoted, lasercontrol is bare, and the focus and raster entries are quoted.
        ' rfidmodule is quoted and rfidserial is bare.
        PrintLine(intHandle, """laserbeam"": """ + CStr(k_laserbeam) + """,")
        PrintLine(intHandle, """lasercontrol"": " + CStr(k_lasercontrol.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """laserfocus"": """ + CStr(k_laserfocus) + """,")
        PrintLine(intHandle, """laserraster"": """ + CStr(k_laserraster) + """,")
        PrintLine(intHandle, """rfidmodule"": """ + CStr(k_rfidmodule) + """,")
        PrintLine(intHandle, """rfidserial"": " + CStr(k_rfidserial.ToString()).Replace(",", ".") + ",")
        ' The LED entries are quoted except neopixelpixels, which is bare. jsonoutput and testmode
        ' close this group, both quoted.
        PrintLine(intHandle, """rgbled"": """ + CStr(k_rgbled) + """,")
        PrintLine(intHandle, """rgbwled"": """ + CStr(k_rgbwled) + """,")
        PrintLine(intHandle, """pca9632"": """ + CStr(k_pca9632) + """,")
        PrintLine(intHandle, """neopixelled"": """ + CStr(k_neopixelled) + """,")
        PrintLine(intHandle, """neopixeltype"": """ + CStr(k_neopixeltype) + """,")
        PrintLine(intHandle, """neopixelpixels"": " + CStr(k_neopixelpixels.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """eventled"": """ + CStr(k_eventled) + """,")
        PrintLine(intHandle, """jsonoutput"": """ + CStr(k_jsonoutput) + """,")
        PrintLine(intHandle, """testmode"": """ + CStr(k_testmode) + """,")

        ' inchmodesupport and nozzlecleanfeature are quoted. The two clean counts and the six
        ' start and end coordinates, X, Y, Z for each end, are bare, and nozzlecleangoback is
        ' quoted.
        PrintLine(intHandle, """inchmodesupport"": """ + CStr(k_inchmodesupport) + """,")
        PrintLine(intHandle, """nozzlecleanfeature"": """ + CStr(k_nozzlecleanfeature) + """,")
        PrintLine(intHandle, """nozzlecleanstrokes"": " + CStr(k_nozzlecleanstrokes.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzlecleantriangle"": " + CStr(k_nozzlecleantriangle.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzlecleanstart_x"": " + CStr(k_nozzlecleanstart_x.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzlecleanstart_y"": " + CStr(k_nozzlecleanstart_y.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzlecleanstart_z"": " + CStr(k_nozzlecleanstart_z.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzlecleanend_x"": " + CStr(k_nozzlecleanend_x.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzlecleanend_y"": " + CStr(k_nozzlecleanend_y.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzlecleanend_z"": " + CStr(k_nozzlecleanend_z.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzlecleangoback"": """ + CStr(k_nozzlecleangoback) + """,")
        ' nozzleparkfeature is quoted, followed by five bare park values: three positions and two
        ' feed rates.
        PrintLine(intHandle, """nozzleparkfeature"": """ + CStr(k_nozzleparkfeature) + """,")
        PrintLine(intHandle, """nozzleparkXpos"": " + CStr(k_nozzleparkXpos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzleparkYpos"": " + CStr(k_nozzleparkYpos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzleparkZpos"": " + CStr(k_nozzleparkZpos.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzleparkXYfr"": " + CStr(k_nozzleparkXYfr.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """nozzleparkZfr"": " + CStr(k_nozzleparkZfr.ToString()).Replace(",", ".") + ",")
        ' filamentchangeenable is quoted, followed by sixteen bare values from
        ' filamentchangeretract to filamentchangenumberbeep. Five quoted entries close the group.
        PrintLine(intHandle, """filamentchangeenable"": """ + CStr(k_filamentchangeenable) + """,")
        PrintLine(intHandle, """filamentchangeretract"": " + CStr(k_filamentchangeretract.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeretractfr"": " + CStr(k_filamentchangeretractfr.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeunload"": " + CStr(k_filamentchangeunload.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeunloadfr"": " + CStr(k_filamentchangeunloadfr.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeslowload"": " + CStr(k_filamentchangeslowload.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeslowloadfr"": " + CStr(k_filamentchangeslowloadfr.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangefastload"": " + CStr(k_filamentchangefastload.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangefastloadfr"": " + CStr(k_filamentchangefastloadfr.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeextrude"": " + CStr(k_filamentchangeextrude.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeextrudefr"": " + CStr(k_filamentchangeextrudefr.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeunloadretract"": " + CStr(k_filamentchangeunloadretract.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeunloadretractdelay"": " + CStr(k_filamentchangeunloadretractdelay.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeunloadretractpurge"": " + CStr(k_filamentchangeunloadretractpurge.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangenozzletimeout"": " + CStr(k_filamentchangenozzletimeout.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangeprinteroff"": " + CStr(k_filamentchangeprinteroff.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangenumberbeep"": " + CStr(k_filamentchangenumberbeep.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """filamentchangenosteppertimeout"": """ + CStr(k_filamentchangenosteppertimeout) + """,")
        PrintLine(intHandle, """filamentchangeparkheadonpause"": """ + CStr(k_filamentchangeparkheadonpause) + """,")
        PrintLine(intHandle, """filamentchangehomebefore"": """ + CStr(k_filamentchangehomebefore) + """,")
        PrintLine(intHandle, """filamentchangegcodes"": """ + CStr(k_filamentchangegcodes) + """,")
        PrintLine(intHandle, """filamentchangeallextruder"": """ + CStr(k_filamentchangeallextruder) + """,")
        ' Each motor becomes a nested object. The key line ends with an opening brace, and four
        ' tab-indented quoted fields follow in the order name, step, dir, enable. The step field
        ' reads the Pstep member. If Pstep's text is 7, that line is a tab followed by "step":
        ' "7", and the enable line has no comma because it is the last field of the object.
        PrintLine(intHandle, """Xmotor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_Xmotor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_Xmotor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_Xmotor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_Xmotor.enable) + """")
        PrintLine(intHandle, "},")
        ' The same six-line pattern repeats for Y, Z, X2, Y2, Z2, Z3 and E0 to E5, giving thirteen
        ' motor objects in all. Each object ends with a closing brace and a comma, because more
        ' entries follow it.
        PrintLine(intHandle, """Ymotor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_Ymotor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_Ymotor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_Ymotor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_Ymotor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """Zmotor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_Zmotor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_Zmotor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_Zmotor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_Zmotor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """X2motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_X2motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_X2motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_X2motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_X2motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """Y2motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_Y2motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_Y2motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_Y2motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_Y2motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """Z2motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_Z2motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_Z2motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_Z2motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_Z2motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """Z3motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_Z3motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_Z3motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_Z3motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_Z3motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """E0motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_E0motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_E0motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_E0motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_E0motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """E1motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_E1motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_E1motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_E1motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_E1motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """E2motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_E2motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_E2motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_E2motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_E2motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """E3motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_E3motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_E3motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_E3motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_E3motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """E4motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_E4motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_E4motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_E4motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_E4motor.enable) + """")
        PrintLine(intHandle, "},")
        PrintLine(intHandle, """E5motor"": {")
        PrintLine(intHandle, vbTab + """name"": """ + CStr(k_E5motor.name) + """,")
        PrintLine(intHandle, vbTab + """step"": """ + CStr(k_E5motor.Pstep) + """,")
        PrintLine(intHandle, vbTab + """dir"": """ + CStr(k_E5motor.dir) + """,")
        PrintLine(intHandle, vbTab + """enable"": """ + CStr(k_E5motor.enable) + """")
        ' Even the last motor object closes with a comma, because the pin entries come after it
        ' and only END_DATA may go without one.
        PrintLine(intHandle, "},")
        ' Every pin entry from here to the tacho pins is quoted, so a pin value always reaches the
        ' object as a string, unlike the bare pins in the mkr4 group. The heater pins use the
        ' fifteen-slot layout: hotends 0 to 5, four bed, four chamber and one cooler.
        PrintLine(intHandle, """heater0pin"": """ + CStr(k_heater0pin) + """,")
        PrintLine(intHandle, """heater1pin"": """ + CStr(k_heater1pin) + """,")
        PrintLine(intHandle, """heater2pin"": """ + CStr(k_heater2pin) + """,")
        PrintLine(intHandle, """heater3pin"": """ + CStr(k_heater3pin) + """,")
        PrintLine(intHandle, """heater4pin"": """ + CStr(k_heater4pin) + """,")
        PrintLine(intHandle, """heater5pin"": """ + CStr(k_heater5pin) + """,")
        PrintLine(intHandle, """heaterbedpin"": """ + CStr(k_heaterbedpin) + """,")
        PrintLine(intHandle, """heaterbed1pin"": """ + CStr(k_heaterbed1pin) + """,")
        PrintLine(intHandle, """heaterbed2pin"": """ + CStr(k_heaterbed2pin) + """,")
        PrintLine(intHandle, """heaterbed3pin"": """ + CStr(k_heaterbed3pin) + """,")
        PrintLine(intHandle, """heaterchamberpin"": """ + CStr(k_heaterchamberpin) + """,")
        PrintLine(intHandle, """heaterchamber1pin"": """ + CStr(k_heaterchamber1pin) + """,")
        PrintLine(intHandle, """heaterchamber2pin"": """ + CStr(k_heaterchamber2pin) + """,")
        PrintLine(intHandle, """heaterchamber3pin"": """ + CStr(k_heaterchamber3pin) + """,")
        PrintLine(intHandle, """heatercoolerpin"": """ + CStr(k_heatercoolerpin) + """,")
        ' The temperature pins repeat that fifteen-slot layout in the same order as the heater
        ' pins above.
        PrintLine(intHandle, """temp0pin"": """ + CStr(k_temp0pin) + """,")
        PrintLine(intHandle, """temp1pin"": """ + CStr(k_temp1pin) + """,")
        PrintLine(intHandle, """temp2pin"": """ + CStr(k_temp2pin) + """,")
        PrintLine(intHandle, """temp3pin"": """ + CStr(k_temp3pin) + """,")
        PrintLine(intHandle, """temp4pin"": """ + CStr(k_temp4pin) + """,")
        PrintLine(intHandle, """temp5pin"": """ + CStr(k_temp5pin) + """,")
        PrintLine(intHandle, """tempbedpin"": """ + CStr(k_tempbedpin) + """,")
        PrintLine(intHandle, """tempbed1pin"": """ + CStr(k_tempbed1pin) + """,")
        PrintLine(intHandle, """tempbed2pin"": """ + CStr(k_tempbed2pin) + """,")
        PrintLine(intHandle, """tempbed3pin"": """ + CStr(k_tempbed3pin) + """,")
        PrintLine(intHandle, """tempchamberpin"": """ + CStr(k_tempchamberpin) + """,")
        PrintLine(intHandle, """tempchamber1pin"": """ + CStr(k_tempchamber1pin) + """,")
        PrintLine(intHandle, """tempchamber2pin"": """ + CStr(k_tempchamber2pin) + """,")
        PrintLine(intHandle, """tempchamber3pin"": """ + CStr(k_tempchamber3pin) + """,")
        PrintLine(intHandle, """tempcoolerpin"": """ + CStr(k_tempcoolerpin) + """,")
        ' The fifteen endstop pins follow the endstop entries, except that Z3minpin sits between
        ' Z2minpin and Z2maxpin. The chip-select pins after them cover the same thirteen motors as
        ' the driver types.
        PrintLine(intHandle, """Xminpin"": """ + CStr(k_Xminpin) + """,")
        PrintLine(intHandle, """Xmaxpin"": """ + CStr(k_Xmaxpin) + """,")
        PrintLine(intHandle, """Yminpin"": """ + CStr(k_Yminpin) + """,")
        PrintLine(intHandle, """Ymaxpin"": """ + CStr(k_Ymaxpin) + """,")
        PrintLine(intHandle, """Zminpin"": """ + CStr(k_Zminpin) + """,")
        PrintLine(intHandle, """Zmaxpin"": """ + CStr(k_Zmaxpin) + """,")
        PrintLine(intHandle, """X2minpin"": """ + CStr(k_X2minpin) + """,")
        PrintLine(intHandle, """X2maxpin"": """ + CStr(k_X2maxpin) + """,")
        PrintLine(intHandle, """Y2minpin"": """ + CStr(k_Y2minpin) + """,")
        PrintLine(intHandle, """Y2maxpin"": """ + CStr(k_Y2maxpin) + """,")
        PrintLine(intHandle, """Z2minpin"": """ + CStr(k_Z2minpin) + """,")
        PrintLine(intHandle, """Z3minpin"": """ + CStr(k_Z3minpin) + """,")
        PrintLine(intHandle, """Z2maxpin"": """ + CStr(k_Z2maxpin) + """,")
        PrintLine(intHandle, """Z3maxpin"": """ + CStr(k_Z3maxpin) + """,")
        PrintLine(intHandle, """Zprobepin"": """ + CStr(k_Zprobepin) + """,")
        PrintLine(intHandle, """Xcspin"": """ + CStr(k_Xcspin) + """,")
        PrintLine(intHandle, """Ycspin"": """ + CStr(k_Ycspin) + """,")
        PrintLine(intHandle, """Zcspin"": """ + CStr(k_Zcspin) + """,")
        PrintLine(intHandle, """X2cspin"": """ + CStr(k_X2cspin) + """,")
        PrintLine(intHandle, """Y2cspin"": """ + CStr(k_Y2cspin) + """,")
        PrintLine(intHandle, """Z2cspin"": """ + CStr(k_Z2cspin) + """,")
        PrintLine(intHandle, """Z3cspin"": """ + CStr(k_Z3cspin) + """,")
        PrintLine(intHandle, """E0cspin"": """ + CStr(k_E0cspin) + """,")
        PrintLine(intHandle, """E1cspin"": """ + CStr(k_E1cspin) + """,")
        PrintLine(intHandle, """E2cspin"": """ + CStr(k_E2cspin) + """,")
        PrintLine(intHandle, """E3cspin"": """ + CStr(k_E3cspin) + """,")
        PrintLine(intHandle, """E4cspin"": """ + CStr(k_E4cspin) + """,")
        PrintLine(intHandle, """E5cspin"": """ + CStr(k_E5cspin) + """,")
        ' The fan pins are fanpin plus fan1pin to fan5pin, six in all. PSON, beeper and the
        ' filament sensor pins follow, with runout pins for indexes 0 to 5.
        PrintLine(intHandle, """fanpin"": """ + CStr(k_fanpin) + """,")
        PrintLine(intHandle, """fan1pin"": """ + CStr(k_fan1pin) + """,")
        PrintLine(intHandle, """fan2pin"": """ + CStr(k_fan2pin) + """,")
        PrintLine(intHandle, """fan3pin"": """ + CStr(k_fan3pin) + """,")
        PrintLine(intHandle, """fan4pin"": """ + CStr(k_fan4pin) + """,")
        PrintLine(intHandle, """fan5pin"": """ + CStr(k_fan5pin) + """,")
        PrintLine(intHandle, """PSONpin"": """ + CStr(k_PSONpin) + """,")
        PrintLine(intHandle, """beeperpin"": """ + CStr(k_beeperpin) + """,")
        PrintLine(intHandle, """filamentsensorpin"": """ + CStr(k_filamentsensorpin) + """,")
        PrintLine(intHandle, """filrunoutdavpin"": """ + CStr(k_filrunoutdavpin) + """,")
        PrintLine(intHandle, """filrunoutpin0"": """ + CStr(k_filrunoutpin0) + """,")
        PrintLine(intHandle, """filrunoutpin1"": """ + CStr(k_filrunoutpin1) + """,")
        PrintLine(intHandle, """filrunoutpin2"": """ + CStr(k_filrunoutpin2) + """,")
        PrintLine(intHandle, """filrunoutpin3"": """ + CStr(k_filrunoutpin3) + """,")
        PrintLine(intHandle, """filrunoutpin4"": """ + CStr(k_filrunoutpin4) + """,")
        PrintLine(intHandle, """filrunoutpin5"": """ + CStr(k_filrunoutpin5) + """,")
        ' The laser, CNC, power, door, case light, RGB LED, neopixel and DHT pins are single
        ' quoted entries. The tacho pins after them cover indexes 0 to 5.
        PrintLine(intHandle, """laserpwrpin"": """ + CStr(k_laserpwrpin) + """,")
        PrintLine(intHandle, """laserpwmpin"": """ + CStr(k_laserpwmpin) + """,")
        PrintLine(intHandle, """laserperipheralspin"": """ + CStr(k_laserperipheralspin) + """,")
        PrintLine(intHandle, """laserperipheralsstatuspin"": """ + CStr(k_laserperipheralsstatuspin) + """,")
        PrintLine(intHandle, """cncrouterpin"": """ + CStr(k_cncrouterpin) + """,")
        PrintLine(intHandle, """powerconsumptionpin"": """ + CStr(k_powerconsumptionpin) + """,")
        PrintLine(intHandle, """doorpin"": """ + CStr(k_doorpin) + """,")
        PrintLine(intHandle, """powercheckpin"": """ + CStr(k_powercheckpin) + """,")
        PrintLine(intHandle, """caselightpin"": """ + CStr(k_caselightpin) + """,")
        PrintLine(intHandle, """rgbledRpin"": """ + CStr(k_rgbledRpin) + """,")
        PrintLine(intHandle, """rgbledGpin"": """ + CStr(k_rgbledGpin) + """,")
        PrintLine(intHandle, """rgbledBpin"": """ + CStr(k_rgbledBpin) + """,")
        PrintLine(intHandle, """rgbledWpin"": """ + CStr(k_rgbledWpin) + """,")
        PrintLine(intHandle, """neopixelpin"": """ + CStr(k_neopixelpin) + """,")
        PrintLine(intHandle, """dhtdatapin"": """ + CStr(k_dhtdatapin) + """,")
        PrintLine(intHandle, """tacho0pin"": """ + CStr(k_tacho0pin) + """,")
        PrintLine(intHandle, """tacho1pin"": """ + CStr(k_tacho1pin) + """,")
        PrintLine(intHandle, """tacho2pin"": """ + CStr(k_tacho2pin) + """,")
        PrintLine(intHandle, """tacho3pin"": """ + CStr(k_tacho3pin) + """,")
        PrintLine(intHandle, """tacho4pin"": """ + CStr(k_tacho4pin) + """,")
        PrintLine(intHandle, """tacho5pin"": """ + CStr(k_tacho5pin) + """,")
        ' The three home phase values for X, Y and Z return to the bare form after the long quoted
        ' pin run.
        PrintLine(intHandle, """Xhomephase"": " + CStr(k_Xhomephase.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Yhomephase"": " + CStr(k_Yhomephase.ToString()).Replace(",", ".") + ",")
        PrintLine(intHandle, """Zhomephase"": " + CStr(k_Zhomephase.ToString()).Replace(",", ".") + ",")
        ' END_DATA is the one entry with no comma after it, because it is the last member and JSON
        ' allows no comma before the closing brace. A key added after it needs a comma put on this
        ' line, and a key added before it needs the usual trailing comma.
        PrintLine(intHandle, """END_DATA"": " + CStr(k_END_DATA.ToString()).Replace(",", "."))
        ' The closing brace matches the opening brace written after the start marker, so each call
        ' appends exactly one balanced object.
        PrintLine(intHandle, "}")
        ' The end marker follows the closing brace, so the object ends on the line just before it.
        PrintLine(intHandle, "========== End configuration string ==========")
        PrintLine(intHandle, "*/")
        ' FileClose flushes what PrintLine has buffered and frees the number, so FreeFile can hand
        ' it out again.
        FileClose(intHandle)

        ' Result is returned with the False it was given at the start, since nothing in the method
        ' assigns it again. A failed open or write shows up as an exception from the file calls
        ' rather than through this value.
        Return Result

    End Function


End Module
