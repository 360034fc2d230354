' Turns the device settings held in module-level variables into a two-column description/value
' table and passes it to sendToExcel for export. saveToExcel_X10 reads each setting, maps its
' numeric code to a readable label or a scaled number, and appends rows in a fixed order: general
' settings, protection group 1, protection group 2, input, then output relays. Blank rows and
' title rows separate the sections. Several settings are decoded as bit masks, with each bit
' giving its own Yes/No row. The function only reads the shared variables, so they must already
' hold the values to report before it is called.
Partial Module Global_Module
    ''' <summary>
    ''' Any part of the program can read or set this through the module. saveToExcel_X10 reports 0
    ''' as 50 and any other value as 60 in the Frequency row.
    ''' </summary>
    Public Freq As UInteger

    ''' <summary>
    ''' The table is built top to bottom, so the row order in the export follows the order of the
    ''' Add calls here. The function returns 1 unconditionally by assigning to its own name, so a
    ''' caller cannot tell from the result whether the export succeeded.
    ''' </summary>
    Public Function saveToExcel_X10() As Integer
        Dim sfd As SaveFileDialog = New SaveFileDialog()
        Dim dt As DataTable = New DataTable()

        dt.Columns.Clear()
        ' Both columns are typed String, so non-string values added later, such as the alarm
        ' thresholds, are stored in their text form.
        dt.Columns.Add("Description", GetType(String))
        dt.Columns.Add("Value", GetType(String))

        dt.Clear()
        ' The column titles are repeated as the first data row, with a dashed underline row after
        ' them, so the heading is part of the row data itself.
        dt.Rows.Add("Description", "Value")
        dt.Rows.Add("-----------", "-----")

        ' The two-way settings below all follow this pattern: only 0 selects the first label, and
        ' any other value, such as 1 or 7, selects the second.
        If Freq = 0 Then
            dt.Rows.Add(new object() { "Frequency", "50"})
        else
            dt.Rows.Add(new object() { "Frequency", "60"})
        End If

        If TimeWindow = 1 then
            dt.Rows.Add( new object() {"TimeWindow", "1 minutes"})
        else
            dt.Rows.Add( new object() {"TimeWindow", "Not Set"})
        End If

        If SynTime = 1 then
            dt.Rows.Add( new object() {"Synchronize with PC Time", "Yes"})
        else
            dt.Rows.Add( new object() {"Synchronize with PC Time", "No"})
        End If
        
        If DateFormat = 0 then
            dt.Rows.Add( new object() {"Date Format", "DD/MM/YYYY"})
        else
            dt.Rows.Add( new object() {"Date Format", "MM/DD/YYYY"})
        End If
        
        If TimeFormat = 0 then
            dt.Rows.Add( new object() {"TimeFormat", "12-Hour"})
        else
            dt.Rows.Add( new object() {"TimeFormat", "24-Hour"})
        End If
        
        If ChangeGrp = 0 then
            dt.Rows.Add( new object() {"Change Group", "Menu"})
        else
            dt.Rows.Add( new object() {"Change Group", "Input"})
        End If
        
        If SettingGrp = 0 then
            dt.Rows.Add( new object() {"Setting Group", "1"})
        else
            dt.Rows.Add( new object() {"Setting Group", "2"})
        End If
        
        ' This is a three-way mapping: 0 is Low, 1 is Medium, and every other value, including
        ' out-of-range ones like 5, falls through to High.
        If LCDBrightness = 0 then
            dt.Rows.Add( new object() {"LCD Brightness", "Low"})
        elseif LCDBrightness = 1 then
            dt.Rows.Add( new object() {"LCD Brightness", "Medium"})
        else
            dt.Rows.Add( new object() {"LCD Brightness", "High"})
        End If
        
        If RstScroll = 0 then
            dt.Rows.Add( new object() {"Reset Key Scroll", "No"})
        else
            dt.Rows.Add( new object() {"Reset Key Scroll", "Yes"})
        End If
            
        ' An empty row separates sections, and the next row holds only a title in the Description
        ' column.
        dt.Rows.Add(New Object() {String.Empty, String.Empty})
            
        dt.Rows.Add(New Object() {"Protection Group 1", String.Empty})
        
        ' Group 1 rows use the same labels as group 2 rows, such as Leakage 1 (In1) and Trip
        ' Reset, so the rows can only be told apart by the section title above them.
        If LeakageYesNo_G1_P1 = 0 then
            dt.Rows.Add( new object() {"Leakage 1 (In1)", "Disable"})
        else
            dt.Rows.Add( new object() {"Leakage 1 (In1)", "Enable"})
        End If

        If InTripReset_G1_P1 = 0 then
            dt.Rows.Add( new object() {"Trip Reset", "Manual"})
        else
            dt.Rows.Add( new object() {"Trip Reset", "Auto"})
        End If
        
        ' Stored values are divided by 1000 using VB's floating-point division. A Sensitivity of
        ' 30 becomes 0.03 and a TimeDelay of 1500 becomes 1.5, and each is then formatted with
        ' TwoDecimal or OneDecimal and given its unit.
        dt.Rows.Add(New Object() {"Leakage 1 Sensitivity", (Sensitivity_G1_P1 / 1000).ToString(TwoDecimal) & " A"})
        dt.Rows.Add(New Object() {"Leakage 1 Time Delay", (TimeDelay_G1_P1 / 1000).ToString(OneDecimal) & " s"})

        If Alarm_G1_P1 = 0 then
            dt.Rows.Add( new object() {"Leakage 1 Alarm", "No"})
        else
            dt.Rows.Add( new object() {"Leakage 1 Alarm", "Yes"})
        End If
            
        If AlarmReset_G1_P1 = 0 then
            dt.Rows.Add( new object() {"Leakage 1 Alarm Auto Reset", "No"})
        else
            dt.Rows.Add( new object() {"Leakage 1 Alarm Auto Reset", "Yes"})
        End If
            
        ' The threshold is added as the raw value, with no scaling, formatting or unit, unlike
        ' sensitivity and delay.
        dt.Rows.Add(New Object() {"Leakage 1 Alarm Threshold", AlarmThreshold_G1_P1})

        If LeakageYesNo_G1_P2 = 0 then
            dt.Rows.Add( new object() {"Leakage 2 (In2)", "Disable"})
        else
            dt.Rows.Add( new object() {"Leakage 2 (In2)", "Enable"})
        End If

        If InTripReset_G1_P2 = 0 then
            dt.Rows.Add( new object() {"Trip Reset", "Manual"})
        else
            dt.Rows.Add( new object() {"Trip Reset", "Auto"})
        End If
        
        dt.Rows.Add(New Object() {"Leakage 2 Sensitivity", (Sensitivity_G1_P2 / 1000).ToString(TwoDecimal) & " A"})
        dt.Rows.Add(New Object() {"Leakage 2 Time Delay", (TimeDelay_G1_P2 / 1000).ToString(OneDecimal) & " s"})

        If Alarm_G1_P2 = 0 then
            dt.Rows.Add( new object() {"Leakage 2 Alarm", "No"})
        else
            dt.Rows.Add( new object() {"Leakage 2 Alarm", "Yes"})
        End If
            
        If AlarmReset_G1_P2 = 0 then
            dt.Rows.Add( new object() {"Leakage 2 Alarm Auto Reset", "No"})
        else
            dt.Rows.Add( new object() {"Leakage 2 Alarm Auto Reset", "Yes"})
        End If
            
        dt.Rows.Add(New Object() {"Leakage 2 Alarm Threshold", AlarmThreshold_G1_P2})

        dt.Rows.Add(New Object() {String.Empty, String.Empty})
            
        dt.Rows.Add(New Object() {"Protection Group 2", String.Empty})

        ' Group 2 mirrors group 1 row for row, reading the _G2 variables instead.
        If LeakageYesNo_G2_P1 = 0 then
            dt.Rows.Add( new object() {"Leakage 1 (In1)", "Disable"})
        else
            dt.Rows.Add( new object() {"Leakage 1 (In1)", "Enable"})
        End If

        If InTripReset_G2_P1 = 0 then
            dt.Rows.Add( new object() {"Trip Reset", "Manual"})
        else
            dt.Rows.Add( new object() {"Trip Reset", "Auto"})
        End If
        
        dt.Rows.Add(New Object() {"Leakage 1 Sensitivity", (Sensitivity_G2_P1 / 1000).ToString(TwoDecimal) & " A"})
        dt.Rows.Add(New Object() {"Leakage 1 Time Delay", (TimeDelay_G2_P1 / 1000).ToString(OneDecimal) & " s"})

        If Alarm_G2_P1 = 0 then
            dt.Rows.Add( new object() {"Leakage 1 Alarm", "No"})
        else
            dt.Rows.Add( new object() {"Leakage 1 Alarm", "Yes"})
        End If
            
        If AlarmReset_G2_P1 = 0 then
            dt.Rows.Add( new object() {"Leakage 1 Alarm Auto Reset", "No"})
        else
            dt.Rows.Add( new object() {"Leakage 1 Alarm Auto Reset", "Yes"})
        End If
            
        dt.Rows.Add(New Object() {"Leakage 1 Alarm Threshold", AlarmThreshold_G2_P1})

        If LeakageYesNo_G2_P2 = 0 then
            dt.Rows.Add( new object() {"Leakage 2 (In2)", "Disable"})
        else
            dt.Rows.Add( new object() {"Leakage 2 (In2)", "Enable"})
        End If

        If InTripReset_G2_P2 = 0 then
            dt.Rows.Add( new object() {"Trip Reset", "Manual"})
        else
            dt.Rows.Add( new object() {"Trip Reset", "Auto"})
        End If
        
        dt.Rows.Add(New Object() {"Leakage 2 Sensitivity", (Sensitivity_G2_P2 / 1000).ToString(TwoDecimal) & " A"})
        dt.Rows.Add(New Object() {"Leakage 2 Time Delay", (TimeDelay_G2_P2 / 1000).ToString(OneDecimal) & " s"})

        If Alarm_G2_P2 = 0 then
            dt.Rows.Add( new object() {"Leakage 2 Alarm", "No"})
        else
            dt.Rows.Add( new object() {"Leakage 2 Alarm", "Yes"})
        End If
            
        If AlarmReset_G2_P2 = 0 then
            dt.Rows.Add( new object() {"Leakage 2 Alarm Auto Reset", "No"})
        else
            dt.Rows.Add( new object() {"Leakage 2 Alarm Auto Reset", "Yes"})
        End If
            
        dt.Rows.Add(New Object() {"Leakage 2 Alarm Threshold", AlarmThreshold_G2_P2})
            
        dt.Rows.Add(New Object() {String.Empty, String.Empty})

        dt.Rows.Add(New Object() {"Input", String.Empty})

        ' When And is used in an If, VB checks whether the bitwise result is nonzero, so only the
        ' lowest bit matters here: an Ip1Func of 3 gives Active High and 2 gives Active Low.
        If Ip1Func and 1 Then
            dt.Rows.Add(new object() {"Input Function","Active High"})
        Else
            dt.Rows.Add(new object() {"Input Function","Active Low"})
        End If

        ' Ip1Type is matched exactly against 0 to 6. Any other value adds no Input Type row at
        ' all, which leaves the section with just its title and the Input Function row.
        If Ip1Type = 0 then
            dt.Rows.Add( new object() {"Input Type","None"})
        else if Ip1Type = 1 then
            dt.Rows.Add( new object() {"Input Type","Trip Reset"})

            ' Only type 1 adds the reset rows, one for each Ip1Rst bit: 1 is trip, 2 is alarm and
            ' 4 is output contact. For example, an Ip1Rst of 5 gives Yes, No, Yes.
            If Ip1Rst and 1 then
                dt.Rows.Add( new object() {"Reset Trip","Yes"})
            else
                dt.Rows.Add( new object() {"Reset Trip","No"})
            end if

            If Ip1Rst and 2 then
                dt.Rows.Add( new object() {"Reset Alarm","Yes"})
            else
                dt.Rows.Add( new object() {"Reset Alarm","No"})
            end if

            If Ip1Rst and 4 then
                dt.Rows.Add( new object() {"Reset Output Contact","Yes"})
            else
                dt.Rows.Add( new object() {"Reset Output Contact","No"})
            end if

        else if Ip1Type = 2 then
            dt.Rows.Add( new object() {"Input Type","Blocking Logic"})
        else if Ip1Type = 3 then
            dt.Rows.Add( new object() {"Input Type","Group Select"})
        else if Ip1Type = 4 then
            dt.Rows.Add( new object() {"Input Type","Synchronize Clock"})
        else if Ip1Type = 5 then
            dt.Rows.Add( new object() {"Input Type","Remote Test"})
        else if Ip1Type = 6 then
            dt.Rows.Add( new object() {"Input Type","Aux 1"})
            ' The aux timer is divided by 100, not by 1000 like the leakage delays, and has no
            ' unit suffix. A stored 250 becomes 2.5 before formatting.
            dt.Rows.Add( new object() {"Aux Timer 1",(Ip1AuxTimer / 100).ToString(TwoDecimal)})
        end if
            
        dt.Rows.Add(New Object() {String.Empty, String.Empty})

        dt.Rows.Add(New Object() {"Output", String.Empty})

        ' RelayFunc1 is compared as a whole number, so only 0 or 1 adds a row. Any other value
        ' leaves Relay 1 without a Function row.
        If RelayFunc1 = 0 then
            dt.Rows.Add( new object() {"Relay 1 Function","Manual"})
        else if RelayFunc1 = 1 then 
            dt.Rows.Add( new object() {"Relay 1 Function","Auto"})
        end if 

        ' Each of the six lowest bits of RelayTripElement1 gets its own Yes/No row. A value of 18
        ' (16 + 2) marks Leakage 1 Trip and Remote Test Trip as Yes and the other four as No.
        If RelayTripElement1 and 1 then
            dt.Rows.Add( new object() {"Relay 1 ZCT Fault","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 1 ZCT Fault","No"})
        end if
            
        If RelayTripElement1 and 2 then
            dt.Rows.Add( new object() {"Relay 1 Leakage 1 Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 1 Leakage 1 Trip","No"})
        end if

        If RelayTripElement1 and 4 then
            dt.Rows.Add( new object() {"Relay 1 Leakage 2 Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 1 Leakage 2 Trip","No"})
        end if

        If RelayTripElement1 and 8 then
            dt.Rows.Add( new object() {"Relay 1 Panel Test Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 1 Panel Test Trip","No"})
        end if

        If RelayTripElement1 and 16 then
            dt.Rows.Add( new object() {"Relay 1 Remote Test Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 1 Remote Test Trip","No"})
        end if
            
        If RelayTripElement1 and 32 then
            dt.Rows.Add( new object() {"Relay 1 Aux1 Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 1 Aux1 Trip","No"})
        end if

        ' Unlike RelayFunc1, RelayFunc2 is read as bit flags: bit 1 chooses Auto over Manual and
        ' bit 2 chooses Inverse over Normal logic, so a value of 3 gives Auto and Inverse.
        If RelayFunc2 and 1 then
            dt.Rows.Add( new object() {"Relay 2 Function","Auto"})
        else
            dt.Rows.Add( new object() {"Relay 2 Function","Manual"})
        end if
            
        If RelayFunc2 and 2 then
            dt.Rows.Add( new object() {"Logic","Inverse"})
        else
            dt.Rows.Add( new object() {"Logic","Normal"})
        end if

        ' The relay 2 trip rows read RelayTripStatus2 using the same bit layout that
        ' RelayTripElement1 uses for relay 1.
        If RelayTripStatus2 and 1 then
            dt.Rows.Add( new object() {"Relay 2 ZCT Fault","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 ZCT Fault","No"})
        end if

        If RelayTripStatus2 and 2 then
            dt.Rows.Add( new object() {"Relay 2 Leakage 1 Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 Leakage 1 Trip","No"})
        end if

        If RelayTripStatus2 and 4 then
            dt.Rows.Add( new object() {"Relay 2 Leakage 2 Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 Leakage 2 Trip","No"})
        end if

        If RelayTripStatus2 and 8 then
            dt.Rows.Add( new object() {"Relay 2 Panel Test Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 Panel Test Trip","No"})
        end if
            
        If RelayTripStatus2 and 16 then
            dt.Rows.Add( new object() {"Relay 2 Remote Test Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 Remote Test Trip","No"})
        end if
            
        If RelayTripStatus2 and 32 then
            dt.Rows.Add( new object() {"Relay 2 Aux1 Trip","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 Aux1 Trip","No"})
        end if
            
        ' RelayAlarmStatus2 gives five rows, from bits 1 through 16. Any higher bits are ignored.
        If RelayAlarmStatus2 and 1 then
            dt.Rows.Add( new object() {"Relay 2 Leakage Alarm 1","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 Leakage Alarm 1","No"})
        end if
            
        If RelayAlarmStatus2 and 2 then
            dt.Rows.Add( new object() {"Relay 2 Leakage Alarm 2","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 Leakage Alarm 2","No"})
        end if

        If RelayAlarmStatus2 and 4 then
            dt.Rows.Add( new object() {"Relay 2 TCS Alarm","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 TCS Alarm","No"})
        end if

        If RelayAlarmStatus2 and 8 then
            dt.Rows.Add( new object() {"Relay 2 CBF Alarm","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 CBF Alarm","No"})
        end if

        If RelayAlarmStatus2 and 16 then
            dt.Rows.Add( new object() {"Relay 2 Conflict Alarm","Yes"})
        else
            dt.Rows.Add( new object() {"Relay 2 Conflict Alarm","No"})
        end if

        ' Everything above only fills the in-memory table; this call is the one step that passes
        ' it on for export.
        sendToExcel(dt,False)

        saveToExcel_X10 = 1
    End Function
End Module
