' Puts the user-interface captions into a chosen language and runs the serial link to the device.
' polish reads every caption from the Language section of an INI file in the application folder.
' It writes each one into labels, buttons, group boxes, tab pages, check boxes and combo-box
' lists, and french only passes polish a different file name. connect opens SerialPort1 with fixed
' line settings and enables the command buttons. write then sends one ASCII command over that open
' port and collects the reply into the shared field rx and the TS3 text, and on a failure it calls
' disconnect and shows a message instead.
Imports VIBlend.WinForms.Controls
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the designer texts with the ones in polish.ini (or the language file named by
    ''' iniName), which must sit in the application folder. It has to run after
    ''' InitializeComponent, because every control is used directly and would still be Nothing
    ''' before that.
    ''' </summary>
    Private Sub polish(Optional ByVal iniName As String = "polish.ini")
        ' The file name is joined to the application folder with a backslash, so iniName must be a
        ' bare file name such as french.ini, not a path. Nothing here checks that the file exists
        ' before the lookups start.
        Dim polishIni As New IniFile(My.Application.Info.DirectoryPath & "\" & iniName)
        Dim polishstr As String

        ' Every lookup reads from the Language section and passes "no data" as its fallback text.
        ' Key names must match the file exactly, spaces and case included, as in "ml today",
        ' "Connection tab" or the lower-case stirmethod near the end.
        polishstr = polishIni.GetString("Language", "Readsettings", "no data")
        Button113.Text = polishstr
        polishstr = polishIni.GetString("Language", "Connect", "no data")
        Button2.Text = polishstr
        polishstr = polishIni.GetString("Language", "Disconnect", "no data")
        Button112.Text = polishstr
        polishstr = polishIni.GetString("Language", "BluetoothConnection", "no data")
        VGroupBox2.Text = polishstr
        polishstr = polishIni.GetString("Language", "PortCom", "no data")
        Label15.Text = polishstr
        polishstr = polishIni.GetString("Language", "WaterTemperature", "no data")
        VGroupBox4.Text = polishstr
        polishstr = polishIni.GetString("Language", "Actual", "no data")
        Label48.Text = polishstr
        polishstr = polishIni.GetString("Language", "Highest", "no data")
        Label49.Text = polishstr
        polishstr = polishIni.GetString("Language", "Lowest", "no data")
        Label86.Text = polishstr
        polishstr = polishIni.GetString("Language", "Refresh", "no data")
        Button114.Text = polishstr
        polishstr = polishIni.GetString("Language", "Activealarms", "no data")
        VGroupBox1.Text = polishstr
        polishstr = polishIni.GetString("Language", "Temperaturealarm", "no data")
        Label269.Text = polishstr
        polishstr = polishIni.GetString("Language", "Atoalarm", "no data")
        Label273.Text = polishstr
        polishstr = polishIni.GetString("Language", "Liquidalarm", "no data")
        Label271.Text = polishstr
        polishstr = polishIni.GetString("Language", "Highwater", "no data")
        Label275.Text = polishstr
        polishstr = polishIni.GetString("Language", "Check", "no data")
        Button11.Text = polishstr
        polishstr = polishIni.GetString("Language", "Pumpactivities", "no data")
        VGroupBox9.Text = polishstr
        ' The Dosed text is read once and copied to five labels. The same one-lookup,
        ' many-controls pattern repeats for "ml today", Read, Save, Refill, Liters, the weekday
        ' check boxes and others, so one key change in the file updates every control that shares
        ' it.
        polishstr = polishIni.GetString("Language", "Dosed", "no data")
        Label280.Text = polishstr
        Label279.Text = polishstr
        Label278.Text = polishstr
        Label277.Text = polishstr
        Label281.Text = polishstr
        polishstr = polishIni.GetString("Language", "ml today", "no data")
        Label293.Text = polishstr
        Label296.Text = polishstr
        Label292.Text = polishstr
        Label294.Text = polishstr
        Label295.Text = polishstr
        polishstr = polishIni.GetString("Language", "Connection tab", "no data")
        ' TabPage numbers do not follow the order of the keys. For example, TabPage2 gets the Ato
        ' settings caption and TabPage3 the dose settings one, so the pairing must be kept by key,
        ' not by position.
        TabPage1.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dose settings tab", "no data")
        TabPage3.Text = polishstr
        polishstr = polishIni.GetString("Language", "Advance dose tab", "no data")
        TabPage5.Text = polishstr
        polishstr = polishIni.GetString("Language", "Manual control tab", "no data")
        TabPage7.Text = polishstr
        polishstr = polishIni.GetString("Language", "Liquid setup tab", "no data")
        TabPage8.Text = polishstr
        polishstr = polishIni.GetString("Language", "Ato settings tab", "no data")
        TabPage2.Text = polishstr
        polishstr = polishIni.GetString("Language", "AWC tab", "no data")
        TabPage6.Text = polishstr
        polishstr = polishIni.GetString("Language", "System tab", "no data")
        TabPage9.Text = polishstr

        ' Dailydose is read here for GroupBox6 and read again two steps later for Label33, so both
        ' show the same text.
        polishstr = polishIni.GetString("Language", "Dailydose", "no data")
        GroupBox6.Text = polishstr
        polishstr = polishIni.GetString("Language", "Savesettings", "no data")
        Label131.Text = polishstr
        polishstr = polishIni.GetString("Language", "Channelonoff", "no data")
        Label264.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dailydose", "no data")
        Label33.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dosesperday", "no data")
        Label9.Text = polishstr
        polishstr = polishIni.GetString("Language", "Perdose", "no data")
        Label171.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dosetime", "no data")
        Label183.Text = polishstr
        polishstr = polishIni.GetString("Language", "Schedule", "no data")
        Label182.Text = polishstr
        polishstr = polishIni.GetString("Language", "Read", "no data")
        Button35.Text = polishstr
        Button98.Text = polishstr
        Button100.Text = polishstr
        Button101.Text = polishstr
        Button102.Text = polishstr
        Button103.Text = polishstr
        polishstr = polishIni.GetString("Language", "Save", "no data")
        Button36.Text = polishstr
        Button90.Text = polishstr
        Button91.Text = polishstr
        Button92.Text = polishstr
        Button93.Text = polishstr
        Button94.Text = polishstr
        ' Each PumpN key sets three controls at once, a check box, a label and a group box. The
        ' same five keys also fill every pump chooser list further down, so a pump's name comes
        ' from one place in the file.
        polishstr = polishIni.GetString("Language", "Pump1", "no data")
        CheckBox6.Text = polishstr
        Label311.Text = polishstr
        GroupBox11.Text = polishstr
        polishstr = polishIni.GetString("Language", "Pump2", "no data")
        CheckBox8.Text = polishstr
        Label312.Text = polishstr
        GroupBox9.Text = polishstr
        polishstr = polishIni.GetString("Language", "Pump3", "no data")
        CheckBox38.Text = polishstr
        Label313.Text = polishstr
        GroupBox5.Text = polishstr
        polishstr = polishIni.GetString("Language", "Pump4", "no data")
        CheckBox39.Text = polishstr
        Label314.Text = polishstr
        GroupBox3.Text = polishstr
        polishstr = polishIni.GetString("Language", "Pump5", "no data")
        CheckBox40.Text = polishstr
        Label315.Text = polishstr
        GroupBox2.Text = polishstr
        polishstr = polishIni.GetString("Language", "Advancedoseconfiguration", "no data")
        GroupBox27.Text = polishstr
        polishstr = polishIni.GetString("Language", "Monday", "no data")
        CheckBox60.Text = polishstr
        CheckBox70.Text = polishstr
        CheckBox78.Text = polishstr
        CheckBox86.Text = polishstr
        CheckBox94.Text = polishstr
        polishstr = polishIni.GetString("Language", "Tuesday", "no data")
        CheckBox61.Text = polishstr
        CheckBox72.Text = polishstr
        CheckBox80.Text = polishstr
        CheckBox88.Text = polishstr
        CheckBox96.Text = polishstr
        polishstr = polishIni.GetString("Language", "Wednesday", "no data")
        CheckBox62.Text = polishstr
        CheckBox74.Text = polishstr
        CheckBox82.Text = polishstr
        CheckBox90.Text = polishstr
        CheckBox98.Text = polishstr
        polishstr = polishIni.GetString("Language", "Thursday", "no data")
        CheckBox63.Text = polishstr
        CheckBox75.Text = polishstr
        CheckBox83.Text = polishstr
        CheckBox91.Text = polishstr
        CheckBox99.Text = polishstr
        polishstr = polishIni.GetString("Language", "Friday", "no data")
        CheckBox64.Text = polishstr
        CheckBox73.Text = polishstr
        CheckBox81.Text = polishstr
        CheckBox89.Text = polishstr
        CheckBox97.Text = polishstr
        polishstr = polishIni.GetString("Language", "Saturday", "no data")
        CheckBox65.Text = polishstr
        CheckBox71.Text = polishstr
        CheckBox79.Text = polishstr
        CheckBox87.Text = polishstr
        CheckBox95.Text = polishstr
        polishstr = polishIni.GetString("Language", "Sunday", "no data")
        CheckBox66.Text = polishstr
        CheckBox69.Text = polishstr
        CheckBox77.Text = polishstr
        CheckBox85.Text = polishstr
        CheckBox93.Text = polishstr
        ' Stirrerenabled labels five check boxes, one beside each of the five sets of weekday
        ' boxes filled above.
        polishstr = polishIni.GetString("Language", "Stirrerenabled", "no data")
        CheckBox68.Text = polishstr
        CheckBox76.Text = polishstr
        CheckBox84.Text = polishstr
        CheckBox92.Text = polishstr
        CheckBox100.Text = polishstr
        polishstr = polishIni.GetString("Language", "Delaydoses", "no data")
        GroupBox41.Text = polishstr
        polishstr = polishIni.GetString("Language", "Delay", "no data")
        Label321.Text = polishstr
        polishstr = polishIni.GetString("Language", "For", "no data")
        Label322.Text = polishstr
        polishstr = polishIni.GetString("Language", "H", "no data")
        Label323.Text = polishstr
        ' Set is looked up five times in this method, giving its text to Button116 and Button105
        ' here and later to Button41, Button5, Button115 and Button129.
        polishstr = polishIni.GetString("Language", "Set", "no data")
        Button116.Text = polishstr
        Button105.Text = polishstr
        polishstr = polishIni.GetString("Language", "Personalizedliquid", "no data")
        GroupBox39.Text = polishstr
        polishstr = polishIni.GetString("Language", "Choosepump", "no data")
        ' ComboBox40 gets its prompt text before its list is rebuilt below, and the same order is
        ' used for ComboBox39 and ComboBox13.
        ComboBox40.Text = polishstr
        ' A list is rebuilt by removing item 0 once for each designer entry, then adding the
        ' translated entries in the same order, so each index keeps its meaning. Here five
        ' removals clear the five pump entries, and Pump1 lands at index 0 again. RemoveAt throws
        ' ArgumentOutOfRangeException if the box holds fewer items than the removals. Any extra
        ' items would stay ahead of the new ones and push them to higher indexes.
        ComboBox42.Items.RemoveAt(0)
        ComboBox42.Items.RemoveAt(0)
        ComboBox42.Items.RemoveAt(0)
        ComboBox42.Items.RemoveAt(0)
        ComboBox42.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Pump1", "no data")
        ComboBox42.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump2", "no data")
        ComboBox42.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump3", "no data")
        ComboBox42.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump4", "no data")
        ComboBox42.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump5", "no data")
        ComboBox42.Items.Add(polishstr)
        ' Same five-for-five swap as ComboBox42, so in both boxes indexes 0 to 4 stand for pumps 1
        ' to 5.
        ComboBox40.Items.RemoveAt(0)
        ComboBox40.Items.RemoveAt(0)
        ComboBox40.Items.RemoveAt(0)
        ComboBox40.Items.RemoveAt(0)
        ComboBox40.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Pump1", "no data")
        ComboBox40.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump2", "no data")
        ComboBox40.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump3", "no data")
        ComboBox40.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump4", "no data")
        ComboBox40.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump5", "no data")
        ComboBox40.Items.Add(polishstr)

        ' In each of ComboBox33 to ComboBox37, two removals make room for two entries: On goes to
        ' index 0 and Off to index 1.
        ComboBox33.Items.RemoveAt(0)
        ComboBox33.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "On", "no data")
        ComboBox33.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Off", "no data")
        ComboBox33.Items.Add(polishstr)

        ComboBox34.Items.RemoveAt(0)
        ComboBox34.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "On", "no data")
        ComboBox34.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Off", "no data")
        ComboBox34.Items.Add(polishstr)

        ComboBox35.Items.RemoveAt(0)
        ComboBox35.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "On", "no data")
        ComboBox35.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Off", "no data")
        ComboBox35.Items.Add(polishstr)

        ComboBox36.Items.RemoveAt(0)
        ComboBox36.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "On", "no data")
        ComboBox36.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Off", "no data")
        ComboBox36.Items.Add(polishstr)

        ComboBox37.Items.RemoveAt(0)
        ComboBox37.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "On", "no data")
        ComboBox37.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Off", "no data")
        ComboBox37.Items.Add(polishstr)

        polishstr = polishIni.GetString("Language", "Manualpumpcontrol", "no data")
        GroupBox10.Text = polishstr
        ' One Off lookup gives its text to five labels.
        polishstr = polishIni.GetString("Language", "Off", "no data")
        Label43.Text = polishstr
        ' AutoSize lets Label43 take the width of the translated word instead of keeping its
        ' designer size; the other four labels keep their size.
        Label43.AutoSize = True
        Label40.Text = polishstr
        Label14.Text = polishstr
        Label16.Text = polishstr
        Label201.Text = polishstr

        ' Three removals per box make room for Precise, Moderate and Fast, which land at indexes
        ' 0, 1 and 2 in each of ComboBox15 to ComboBox19.
        ComboBox15.Items.RemoveAt(0)
        ComboBox15.Items.RemoveAt(0)
        ComboBox15.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Precise", "no data")
        ComboBox15.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Moderate", "no data")
        ComboBox15.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Fast", "no data")
        ComboBox15.Items.Add(polishstr)
        ComboBox16.Items.RemoveAt(0)
        ComboBox16.Items.RemoveAt(0)
        ComboBox16.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Precise", "no data")
        ComboBox16.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Moderate", "no data")
        ComboBox16.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Fast", "no data")
        ComboBox16.Items.Add(polishstr)
        ComboBox17.Items.RemoveAt(0)
        ComboBox17.Items.RemoveAt(0)
        ComboBox17.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Precise", "no data")
        ComboBox17.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Moderate", "no data")
        ComboBox17.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Fast", "no data")
        ComboBox17.Items.Add(polishstr)
        ComboBox18.Items.RemoveAt(0)
        ComboBox18.Items.RemoveAt(0)
        ComboBox18.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Precise", "no data")
        ComboBox18.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Moderate", "no data")
        ComboBox18.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Fast", "no data")
        ComboBox18.Items.Add(polishstr)
        ComboBox19.Items.RemoveAt(0)
        ComboBox19.Items.RemoveAt(0)
        ComboBox19.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Precise", "no data")
        ComboBox19.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Moderate", "no data")
        ComboBox19.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Fast", "no data")
        ComboBox19.Items.Add(polishstr)

        polishstr = polishIni.GetString("Language", "Pumpcalibration", "no data")
        GroupBox1.Text = polishstr
        polishstr = polishIni.GetString("Language", "Calibrationmode", "no data")
        ' The Calibrationmode text is given again later to CheckBox59.
        CheckBox41.Text = polishstr
        polishstr = polishIni.GetString("Language", "Worktime", "no data")
        polishstr = polishIni.GetString("Language", "Averageflow", "no data")
        Label210.Text = polishstr
        polishstr = polishIni.GetString("Language", "Manualdose", "no data")
        Label310.Text = polishstr
        polishstr = polishIni.GetString("Language", "Choosepump", "no data")
        ComboBox39.Text = polishstr
        ' ComboBox39 here and ComboBox13 below get the same five-pump rebuild as ComboBox42, so
        ' index 0 to 4 means pump 1 to 5 in every pump chooser on the form.
        ComboBox39.Items.RemoveAt(0)
        ComboBox39.Items.RemoveAt(0)
        ComboBox39.Items.RemoveAt(0)
        ComboBox39.Items.RemoveAt(0)
        ComboBox39.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Pump1", "no data")
        ComboBox39.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump2", "no data")
        ComboBox39.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump3", "no data")
        ComboBox39.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump4", "no data")
        ComboBox39.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump5", "no data")
        ComboBox39.Items.Add(polishstr)

        polishstr = polishIni.GetString("Language", "Choosepump", "no data")
        ComboBox13.Text = polishstr
        ComboBox13.Items.RemoveAt(0)
        ComboBox13.Items.RemoveAt(0)
        ComboBox13.Items.RemoveAt(0)
        ComboBox13.Items.RemoveAt(0)
        ComboBox13.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Pump1", "no data")
        ComboBox13.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump2", "no data")
        ComboBox13.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump3", "no data")
        ComboBox13.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump4", "no data")
        ComboBox13.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Pump5", "no data")
        ComboBox13.Items.Add(polishstr)

        polishstr = polishIni.GetString("Language", "Amount", "no data")
        Label84.Text = polishstr
        polishstr = polishIni.GetString("Language", "Calibrationlevel", "no data")

        ' The prompt is the Calibrationlevel text read just above.
        ComboBox14.Text = polishstr
        ' Only one entry is swapped here. The first item is removed and the 10ml text is appended
        ' at the end, so with more than one designer item the translated entry ends up last. For
        ' example, items A, B become B, 10ml.
        ComboBox14.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "10ml", "no data")
        ComboBox14.Items.Add(polishstr)

        polishstr = polishIni.GetString("Language", "Startcalibration", "no data")
        Button37.Text = polishstr
        polishstr = polishIni.GetString("Language", "Readcalibration", "no data")
        Button64.Text = polishstr
        polishstr = polishIni.GetString("Language", "Checkcalibration", "no data")
        Button42.Text = polishstr
        polishstr = polishIni.GetString("Language", "Startdose", "no data")
        Button89.Text = polishstr
        polishstr = polishIni.GetString("Language", "Saveresults", "no data")
        Button38.Text = polishstr
        polishstr = polishIni.GetString("Language", "Applydose", "no data")
        Button48.Text = polishstr
        polishstr = polishIni.GetString("Language", "Preciseflowadjustment", "no data")
        CheckBox50.Text = polishstr

        polishstr = polishIni.GetString("Language", "Liquidlowlevelalarm", "no data")
        GroupBox45.Text = polishstr
        polishstr = polishIni.GetString("Language", "Set", "no data")
        Button41.Text = polishstr

        polishstr = polishIni.GetString("Language", "Magneticstirrersettings", "no data")
        GroupBox44.Text = polishstr
        polishstr = polishIni.GetString("Language", "Stirrermodel", "no data")
        Label344.Text = polishstr
        polishstr = polishIni.GetString("Language", "Stirringtime", "no data")
        Label341.Text = polishstr
        polishstr = polishIni.GetString("Language", "Seconds", "no data")
        Label342.Text = polishstr
        polishstr = polishIni.GetString("Language", "Read", "no data")
        Button133.Text = polishstr
        polishstr = polishIni.GetString("Language", "Save", "no data")
        Button132.Text = polishstr


        polishstr = polishIni.GetString("Language", "Capacity", "no data")
        Label80.Text = polishstr
        polishstr = polishIni.GetString("Language", "Liquidleft", "no data")
        Label5.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dailydose2", "no data")
        Label139.Text = polishstr
        polishstr = polishIni.GetString("Language", "Daysleft", "no data")
        Label129.Text = polishstr
        polishstr = polishIni.GetString("Language", "Refill_label", "no data")
        Label196.Text = polishstr
        ' Refill is read once and set on five buttons.
        polishstr = polishIni.GetString("Language", "Refill", "no data")
        Button4.Text = polishstr
        Button17.Text = polishstr
        Button27.Text = polishstr
        Button31.Text = polishstr
        Button33.Text = polishstr

        polishstr = polishIni.GetString("Language", "Autotopoffsystem", "no data")
        VGroupBox6.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dcpumpcontrol", "no data")
        VGroupBox7.Text = polishstr
        polishstr = polishIni.GetString("Language", "Refilltime", "no data")
        Label85.Text = polishstr
        polishstr = polishIni.GetString("Language", "Unsuccesfulalarm", "no data")
        CheckBox43.Text = polishstr
        polishstr = polishIni.GetString("Language", "Shortbeep", "no data")
        CheckBox44.Text = polishstr

        polishstr = polishIni.GetString("Language", "Opticalsensor", "no data")
        CheckBox49.Text = polishstr
        polishstr = polishIni.GetString("Language", "Uppersensor", "no data")
        CheckBox52.Text = polishstr
        polishstr = polishIni.GetString("Language", "Soundalarm", "no data")
        CheckBox42.Text = polishstr

        polishstr = polishIni.GetString("Language", "Activealarmtime", "no data")
        Label324.Text = polishstr
        polishstr = polishIni.GetString("Language", "Alarmtype", "no data")
        ' ComboBox7 gets its prompt here. Its list is rebuilt further down from the five Alarmtype
        ' keys.
        ComboBox7.Text = polishstr
        polishstr = polishIni.GetString("Language", "Testalarm", "no data")
        Button32.Text = polishstr
        polishstr = polishIni.GetString("Language", "Resetatoalarm", "no data")
        Button12.Text = polishstr
        polishstr = polishIni.GetString("Language", "Manualturnon", "no data")
        Button13.Text = polishstr
        polishstr = polishIni.GetString("Language", "Pumppower", "no data")
        Label32.Text = polishstr
        polishstr = polishIni.GetString("Language", "Atoenabled", "no data")
        CheckBox1.Text = polishstr
        polishstr = polishIni.GetString("Language", "Atodelay", "no data")
        Label317.Text = polishstr
        polishstr = polishIni.GetString("Language", "Turnoffato", "no data")
        Label261.Text = polishstr
        polishstr = polishIni.GetString("Language", "Intimebetween", "no data")
        Label262.Text = polishstr
        ' Readsettings and Savesettings are shared with other tabs. Readsettings also labels
        ' Button113, and Savesettings also labels Label131, Button47 and Button67.
        polishstr = polishIni.GetString("Language", "Readsettings", "no data")
        Button117.Text = polishstr
        polishstr = polishIni.GetString("Language", "Savesettings", "no data")
        Button15.Text = polishstr

        polishstr = polishIni.GetString("Language", "Temperaturesensor", "no data")
        VGroupBox8.Text = polishstr
        polishstr = polishIni.GetString("Language", "Resethightemp", "no data")
        Button43.Text = polishstr
        polishstr = polishIni.GetString("Language", "Resetlowtemp", "no data")
        Button44.Text = polishstr
        ' Temperaturealarm also labels Label269 among the active alarms, so both controls always
        ' show the same text.
        polishstr = polishIni.GetString("Language", "Temperaturealarm", "no data")
        CheckBox47.Text = polishstr
        polishstr = polishIni.GetString("Language", "Lowtemp", "no data")
        Label88.Text = polishstr
        polishstr = polishIni.GetString("Language", "Hightemp", "no data")
        Label120.Text = polishstr


        ' Eight removals make room for the seven weekdays plus Disabled, so Monday is index 0,
        ' Sunday index 6 and Disabled index 7.
        ComboBox32.Items.RemoveAt(0)
        ComboBox32.Items.RemoveAt(0)
        ComboBox32.Items.RemoveAt(0)
        ComboBox32.Items.RemoveAt(0)
        ComboBox32.Items.RemoveAt(0)
        ComboBox32.Items.RemoveAt(0)
        ComboBox32.Items.RemoveAt(0)
        ComboBox32.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Monday", "no data")
        ComboBox32.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Tuesday", "no data")
        ComboBox32.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Wednesday", "no data")
        ComboBox32.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Thursday", "no data")
        ComboBox32.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Friday", "no data")
        ComboBox32.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Saturday", "no data")
        ComboBox32.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Sunday", "no data")
        ComboBox32.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Disabled", "no data")
        ComboBox32.Items.Add(polishstr)

        ComboBox7.Items.RemoveAt(0)
        ComboBox7.Items.RemoveAt(0)
        ComboBox7.Items.RemoveAt(0)
        ComboBox7.Items.RemoveAt(0)
        ComboBox7.Items.RemoveAt(0)
        ' Alarmtype1 to Alarmtype5 take indexes 0 to 4 in the order they are added, after five
        ' designer entries are removed.
        polishstr = polishIni.GetString("Language", "Alarmtype1", "no data")
        ComboBox7.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Alarmtype2", "no data")
        ComboBox7.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Alarmtype3", "no data")
        ComboBox7.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Alarmtype4", "no data")
        ComboBox7.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Alarmtype5", "no data")
        ComboBox7.Items.Add(polishstr)

        ComboBox31.Items.RemoveAt(0)
        ComboBox31.Items.RemoveAt(0)
        ' Celsius goes to index 0 and Fahrenheit to index 1, replacing the two designer entries.
        polishstr = polishIni.GetString("Language", "Celsiusdegree", "no data")
        ComboBox31.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Fahrenheitdegree", "no data")
        ComboBox31.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Coolbreezestarton", "no data")
        CheckBox101.Text = polishstr
        polishstr = polishIni.GetString("Language", "Savesettings", "no data")
        Button47.Text = polishstr

        polishstr = polishIni.GetString("Language", "Awcdosingpumps", "no data")
        CheckBox51.Text = polishstr
        polishstr = polishIni.GetString("Language", "Awcdcpumps", "no data")
        CheckBox67.Text = polishstr
        polishstr = polishIni.GetString("Language", "Aquariumwatervolume", "no data")
        Label133.Text = polishstr
        polishstr = polishIni.GetString("Language", "Weeklywaterchange", "no data")
        Label184.Text = polishstr
        polishstr = polishIni.GetString("Language", "Weeklywaterchange%", "no data")
        Label231.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dailywaterchange", "no data")
        Label225.Text = polishstr
        polishstr = polishIni.GetString("Language", "Singlewaterchange", "no data")
        Label228.Text = polishstr
        polishstr = polishIni.GetString("Language", "Pump4wastewater", "no data")
        Label234.Text = polishstr
        polishstr = polishIni.GetString("Language", "Pump5freshwater", "no data")
        Label235.Text = polishstr
        polishstr = polishIni.GetString("Language", "Liters", "no data")
        Label143.Text = polishstr
        Label185.Text = polishstr
        Label227.Text = polishstr
        Label230.Text = polishstr

        polishstr = polishIni.GetString("Language", "Dcpumpsettings", "no data")
        Label333.Text = polishstr

        polishstr = polishIni.GetString("Language", "Worktime", "no data")
        polishstr = polishIni.GetString("Language", "Averageflow", "no data")

        ' Startcalibration2 is a separate key from Startcalibration, so this button and Button37
        ' can carry different texts.
        polishstr = polishIni.GetString("Language", "Startcalibration2", "no data")
        Button128.Text = polishstr
        polishstr = polishIni.GetString("Language", "Readcalibration", "no data")
        Button130.Text = polishstr
        polishstr = polishIni.GetString("Language", "Testdc1", "no data")
        Button124.Text = polishstr
        polishstr = polishIni.GetString("Language", "Testdc2", "no data")
        Button126.Text = polishstr

        polishstr = polishIni.GetString("Language", "Read", "no data")
        Button66.Text = polishstr
        polishstr = polishIni.GetString("Language", "Savesettings", "no data")
        Button67.Text = polishstr
        polishstr = polishIni.GetString("Language", "Instruction", "no data")
        Label248.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dosermanagement", "no data")
        GroupBox28.Text = polishstr
        polishstr = polishIni.GetString("Language", "Defaultsettings", "no data")
        Button1.Text = polishstr
        polishstr = polishIni.GetString("Language", "Cleanmemory", "no data")
        Button26.Text = polishstr
        polishstr = polishIni.GetString("Language", "Softreset", "no data")
        Button23.Text = polishstr
        polishstr = polishIni.GetString("Language", "Emergencyconnect", "no data")
        Button49.Text = polishstr
        ' Firmwareupgrade labels both this button and, further down, GroupBox26.
        polishstr = polishIni.GetString("Language", "Firmwareupgrade", "no data")
        Button25.Text = polishstr
        polishstr = polishIni.GetString("Language", "Memorybackup", "no data")
        Button59.Text = polishstr
        polishstr = polishIni.GetString("Language", "Restorebackup", "no data")
        Button78.Text = polishstr
        polishstr = polishIni.GetString("Language", "Calibrationbackup", "no data")
        Button110.Text = polishstr
        polishstr = polishIni.GetString("Language", "Calibrationrestore", "no data")
        Button111.Text = polishstr
        polishstr = polishIni.GetString("Language", "Datetimesettings", "no data")
        GroupBox24.Text = polishstr
        polishstr = polishIni.GetString("Language", "Sensorcheck", "no data")
        CheckBox53.Text = polishstr
        polishstr = polishIni.GetString("Language", "Usertime", "no data")
        CheckBox4.Text = polishstr
        polishstr = polishIni.GetString("Language", "Calibrationmode", "no data")
        CheckBox59.Text = polishstr
        polishstr = polishIni.GetString("Language", "Set", "no data")
        Button5.Text = polishstr
        polishstr = polishIni.GetString("Language", "Opticalsensorconfig", "no data")
        GroupBox40.Text = polishstr
        polishstr = polishIni.GetString("Language", "Usesensoras", "no data")
        Label320.Text = polishstr
        polishstr = polishIni.GetString("Language", "Set", "no data")
        Button115.Text = polishstr
        polishstr = polishIni.GetString("Language", "Dosernamenumber", "no data")
        GroupBox43.Text = polishstr
        polishstr = polishIni.GetString("Language", "Set", "no data")
        Button129.Text = polishstr
        polishstr = polishIni.GetString("Language", "Firmwareupgrade", "no data")
        GroupBox26.Text = polishstr


        polishstr = polishIni.GetString("Language", "Languagesettings", "no data")
        GroupBox14.Text = polishstr
        polishstr = polishIni.GetString("Language", "Chooselanguage", "no data")
        ' The language chooser shows the Chooselanguage prompt from the same file it is about to
        ' list languages from.
        ComboBox44.Text = polishstr
        polishstr = polishIni.GetString("Language", "Read", "no data")
        Button131.Text = polishstr
        polishstr = polishIni.GetString("Language", "Save", "no data")
        Button134.Text = polishstr


        ' Language1 is index 0, Language2 index 1 and Language3 index 2. The texts come from this
        ' file, but the order is fixed by the code.
        ComboBox44.Items.RemoveAt(0)
        ComboBox44.Items.RemoveAt(0)
        ComboBox44.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Language1", "no data")
        ComboBox44.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Language2", "no data")
        ComboBox44.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Language3", "no data")
        ComboBox44.Items.Add(polishstr)

        ' Two removals, then Atomode1 at index 0 and Atomode2 at index 1.
        ComboBox41.Items.RemoveAt(0)
        ComboBox41.Items.RemoveAt(0)
        polishstr = polishIni.GetString("Language", "Atomode1", "no data")
        ComboBox41.Items.Add(polishstr)
        polishstr = polishIni.GetString("Language", "Atomode2", "no data")
        ComboBox41.Items.Add(polishstr)


        ' The No key is looked up again for each of four labels, Label270, 272, 274 and 276, while
        ' the alarm names went to Label269, 271, 273 and 275 near the top.
        polishstr = polishIni.GetString("Language", "No", "no data")
        Label270.Text = polishstr
        polishstr = polishIni.GetString("Language", "No", "no data")
        Label272.Text = polishstr
        polishstr = polishIni.GetString("Language", "No", "no data")
        Label274.Text = polishstr
        polishstr = polishIni.GetString("Language", "No", "no data")
        Label276.Text = polishstr


        polishstr = polishIni.GetString("Language", "stirmethod", "no data")
        Label165.Text = polishstr
        polishstr = polishIni.GetString("Language", "stirhand", "no data")
        Button135.Text = polishstr
    End Sub

    ''' <summary>
    ''' The French captions: the same texts as polish() sets, read from french.ini.
    ''' </summary>
    Private Sub french()
        ' Passing the file name to polish keeps both languages on one list of controls and keys.
        ' Any control added to polish is translated in French too, and french.ini needs every key
        ' polish asks for.
        polish("french.ini")
    End Sub
    ''' <summary>
    ''' Opens the port picked in ComboBox1 and enables the controls that need a link. Nothing is
    ''' caught here, so if Open throws (for example the port is in use or the name is not a port),
    ''' the exception leaves connect. No button or status text has changed by then, though
    ''' portcomname already holds the new name.
    ''' </summary>
    Private Sub connect()
        portcomname = ComboBox1.Text
        ' PortName is set while the port is still closed, since SerialPort throws
        ' InvalidOperationException when it is changed on an open port.
        SerialPort1.PortName = portcomname

        ' The link uses 19200 baud, 8 data bits, no parity and one stop bit; the device must use
        ' the same settings for replies to read correctly.
        SerialPort1.BaudRate = 19200
        SerialPort1.Parity = IO.Ports.Parity.None
        SerialPort1.DataBits = 8
        SerialPort1.StopBits = IO.Ports.StopBits.One
        ' 10000 ms is a 10 second limit. write takes ReadTimeout as its own wait for each reply
        ' byte, so changing this value changes how long write waits.
        SerialPort1.ReadTimeout = 10000
        ' Both buffer sizes are set before Open, because SerialPort throws
        ' InvalidOperationException when they are set on an open port.
        SerialPort1.ReadBufferSize = 128000
        SerialPort1.WriteBufferSize = 128000
        SerialPort1.WriteTimeout = 10000
        SerialPort1.Open()

        ' RTS is raised and DTR held low right after Open, before any command is sent.
        SerialPort1.RtsEnable = True
        SerialPort1.DtrEnable = False

        ' Both buffers are emptied so that bytes left from before the port opened are not read by
        ' the first write as part of its reply.
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()

        ' The status text and buttons change only after Open has returned, since an exception from
        ' Open skips everything below it.
        TSL2.Text = "Connected"
        ' Of the buttons enabled here, polish labels Button5, Button23, Button25, Button26,
        ' Button49 and Button1 as Set, Softreset, Firmwareupgrade, Cleanmemory, Emergencyconnect
        ' and Defaultsettings. Button16, Button18, Button6 and Button7 get no caption from polish.
        Button5.Enabled = True
        Button16.Enabled = True
        Button18.Enabled = True
        Button23.Enabled = True
        Button25.Enabled = True
        Button49.Enabled = True
        Button26.Enabled = True

        Button6.Enabled = True
        Button7.Enabled = True
        Button1.Enabled = True

        ' Button2 and the port list are disabled so connect cannot run again and the port name
        ' cannot change while the port is open.
        Button2.Enabled = False
        ComboBox1.Enabled = False
        ' pause runs last, after the form already shows the connected state.
        pause(2000)
    End Sub
    ''' <summary>
    ''' Sends one command and waits until the whole reply has come back. The reply is left in rx
    ''' without its final byte and is also shown in TS3, so callers read rx after write returns. The
    ''' port must already be open from connect; otherwise the Write call fails and the handler at L0
    ''' runs.
    ''' </summary>
    Public Sub write(ByVal str_write As String)
        ' On Error GoTo sends runtime errors from the send and the read loop, including the
        ' TimeoutException thrown below, to the handler at L0 instead of to the caller.
        On Error GoTo L0
        Dim Data(0 To 0) As Byte, r_char As String, a As Integer, st As Integer
        Dim sendBytes() As Byte
        ' Encoding.ASCII turns any character above 127 into "?" (byte 63), so commands must be
        ' plain ASCII. For example, "AB" becomes bytes 65 and 66.
        sendBytes = System.Text.Encoding.ASCII.GetBytes(str_write) 'zamiana na bajty
        pause(20)
        SerialPort1.Write(sendBytes, 0, sendBytes.Length) 'wysyla je
        ' A new array is all zeros, so Data(0) starts at 0, not 26, and the loop below always
        ' reads at least one byte.
        Data = New Byte(1000) {}
        ' rx is cleared before reading so it holds only this reply. On a failure it keeps whatever
        ' bytes arrived before the error.
        rx = ""
        ' A reply ends with byte 26 (ASCII SUB). Reading goes on until that byte arrives, however
        ' long the reply is, as long as each byte comes within ReadTimeout.
        Do While Not Data(0) = 26
            ' Waits for the next byte at most ReadTimeout. A controller that stays silent raises a
            ' timeout, which ends at L0 like any other port failure.
            Dim waitUntil As Date = Now.AddMilliseconds(SerialPort1.ReadTimeout)
            ' The check spins on BytesToRead without sleeping, keeping the calling thread busy
            ' until a byte is waiting or the deadline passes. With connect's settings that can be
            ' up to 10 seconds for each byte.
            Do Until SerialPort1.BytesToRead > 0
                If Now > waitUntil Then Throw New TimeoutException()
            Loop

            ' Exactly one byte is read into Data(0), so the While test always looks at the latest
            ' byte received.
            SerialPort1.Read(Data, 0, 1) 'czyta 1 bajt
            ' Each byte is decoded on its own as ASCII, so a byte above 127 appears as "?" in rx.
            rx = rx & System.Text.Encoding.ASCII.GetString(Data, 0, 1) 'dzieli go na 1 znak tekst.
        Loop
        ' Dropping the last character removes the byte 26 that ended the loop. For example, bytes
        ' 79, 75, 26 make rx three characters long, and Left keeps two, "OK". A reply that is only
        ' byte 26 leaves rx empty.
        rx = Strings.Left(rx, Len(rx) - 1)
        TS3.Text = rx
        ' Exit Sub keeps the success path from running into the error handler below.
        Exit Sub

' The error state is cleared, then the link is shut with disconnect and the status reads
' Disconnected. The caller gets no error back; it only sees the status text and the message box,
' with rx holding any partial reply.
L0:     Err.Clear()
        disconnect()
        TSL2.Text = "Disconnected."
        MsgBox("Connection attempt error.", MsgBoxStyle.Critical, "Transmission error.")
    End Sub

End Class
