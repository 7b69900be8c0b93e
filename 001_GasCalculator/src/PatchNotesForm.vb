''' <summary>
''' Shows a hard-coded release history in a text box and lets the user dismiss the window. When the
''' form loads, its Load handler appends every history entry, newest first, to one local string. It
''' then hands that string to TextBox1 in a single assignment and moves the caret to the top.
''' Nothing is read from files or settings, so adding an entry means editing the Load handler. The
''' close button handler only closes the form, and the two handlers share no state.
''' </summary>
Public Class PatchNotesForm

    ''' <summary>
    ''' Runs once per form instance as it loads, before the form is first shown. Entries appear in
    ''' the same order as the appends below. A new release must therefore be added at the top of
    ''' this method, right after the notes declaration, to keep the newest-first order.
    ''' </summary>
    Private Sub PatchNotesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Starts empty and grows by one line per append. Each += builds a new String because .NET
        ' strings are immutable. The text box receives the result only once, at the end of the
        ' method.
        Dim notes As String = ""

        ' Each release starts with a header line giving the version and, in parentheses, its
        ' release date. Indented item lines follow, and the block ends with an empty line from a
        ' lone vbNewLine, which separates it from the next release.
        notes += "Version 1.10.2 (10/7/2024)" & vbNewLine
        ' Item prefixes are padded so their colons line up. '       Add:' is 7 spaces plus 4
        ' characters, and '    Change:' is 4 spaces plus 7, so both put the colon in column 11, as
        ' '       Fix:' does. Keeping this padding when adding items keeps the columns aligned,
        ' which holds in a monospaced font.
        notes += "       Add: Added liquid dropout flow (GPM or LPM) when it occurs. Uses liquid density." & vbNewLine
        notes += "    Change: .NET Framework 4.7.2 required." & vbNewLine
        notes += "    Change: Pure steam cricodenbar/therm now the same as critical point." & vbNewLine
        notes += "    Change: Added a button to calculate critical point in phase envelope." & vbNewLine
        notes += "    Change: Removed Critical Point from main screen for speed reasons." & vbNewLine
        ' The item line already ended with its own line break, so this bare vbNewLine produces the
        ' empty separator line between releases.
        notes += vbNewLine

        ' Older releases follow in descending version order. That order comes only from the
        ' sequence of appends, not from any sorting.
        notes += "Version 1.10.1 (5/14/2024)" & vbNewLine
        notes += "    Change: Ads do not show if user has an older, purchased license." & vbNewLine
        notes += "    Change: Going to ProSim's website now navigate's to the English page." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.10.0 (5/14/2024)" & vbNewLine
        notes += "    Change: Updated licensing scheme." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.9.4 (2/5/2024)" & vbNewLine
        notes += "    Change: Increased maximum allowed temperature inputs to 1000 F." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.9.3 (2/5/2024)" & vbNewLine
        notes += "    Change: Changes to ProSim library to better handle operating some gas mixtures in high-pressure super-critical areas." & vbNewLine
        notes += "    Change: Increased maximum allowed temperature inputs to 500 F." & vbNewLine
        notes += "    Change: Tweaks to Phase Envelope to better handle steam." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.9.2 (5/10/2023)" & vbNewLine
        notes += "       Fix: Fixed cases where Lite-mode would not normalize after removing gases." & vbNewLine
        notes += "       Fix: Fixed issue with some pure compounds incorrectly assuming 100% liquid at certain operating areas." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.9.1 (4/21/2023)" & vbNewLine
        notes += "    Change: Internal changes to ProSim library to better handle operating in super critical area." & vbNewLine
        notes += "       Fix: Fixed crash when using suction pressure slider to go below atmospheric pressure." & vbNewLine
        notes += "       Fix: Fixed grid paste not pasting to correct rows when Show Only Gases with Amounts is toggled." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.9.0 (7/25/2022)" & vbNewLine
        notes += "    Change: New libraries from ProSim to increase initialization speed." & vbNewLine
        notes += "    Change: Removed 'Usability table'; Thermo Properties Table not includes an item called 'Usability'." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.8 (6/6/2022)" & vbNewLine
        notes += "       Add: Added internal validity limits for Property table." & vbNewLine
        notes += "       Fix: Fixed Property table using incorrect estimated discharge temperature to calculate GasNv." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.7 (5/23/2022)" & vbNewLine
        notes += "       Fix: Fixed Power units not being saved/loaded from user settings." & vbNewLine
        notes += "       Fix: Fixed changing base conditions not applying base pressure correctly." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.6 (1/4/2022)" & vbNewLine
        notes += "       Fix: Fixed Thermodynamic Property table from using incorrect max/min pressure and temperatures." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.5 (12/17/2021)" & vbNewLine
        notes += "       Add: Added kg/m^3 for Density units." & vbNewLine
        notes += "       Fix: Fixed final Critical Temperature units from always being Rankin." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.4 (12/16/2021)" & vbNewLine
        notes += "    Change: Critical Temperature unit of measure is always in R when temperature units are F or R; otherwise it is in Kelvin." & vbNewLine
        notes += "       Fix: Fixed suction and discharge pressures from not loading from file correctly." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.3 (12/8/2021)" & vbNewLine
        notes += "       Fix: Added a sanity check to prevent negative dropout due to rounding." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.2 (12/8/2021)" & vbNewLine
        notes += "       Add: Added mole weight of final dropout composition." & vbNewLine
        notes += "    Change: Final dropout mass flow is now just the difference of flow from the compressor flow (plus side stream if exists) and the final flow, rather than using flow conversions." & vbNewLine
        notes += "       Fix: Fixed incorrect display of atmospheric pressure units when not using psi or atm units." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.1 (12/3/2021)" & vbNewLine
        notes += "    Change: Linked Process compressor flow input is now disabled." & vbNewLine
        notes += "       Fix: New will remove all process linking and reset back to process number 1." & vbNewLine
        notes += "       Fix: New will reset relative humidity to 100%." & vbNewLine
        notes += "       Fix: New will reset Estimated Power and Discharge Temperature to 0." & vbNewLine
        notes += "       Fix: New will reset Critical Temperature/Pressure." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.8.0 (12/3/2021)" & vbNewLine
        notes += "       Add: Added Youtube Training Video via Help menu." & vbNewLine
        notes += "       Add: Added Gas Nv (Entropy)." & vbNewLine
        notes += "       Add: Added Compression Ratio tooltip and label." & vbNewLine
        notes += "    Change: Quick gas sets can now apply to side stream." & vbNewLine
        notes += "    Change: Process that is linked with previous will now use previous process' final flow as the compressor flow." & vbNewLine
        notes += "    Change: Changed Gas K (Entropy) name to Gas Nt (Entropy)." & vbNewLine
        notes += "    Change: Moved Critical pressure and temperature to bottom table." & vbNewLine
        notes += "       Fix: Fixed crash when side stream amount did not equal exactly 100%." & vbNewLine
        notes += "       Fix: Fixed bug where suction pressure could exceed discharge pressure." & vbNewLine
        notes += "       Fix: Fixed bug in lite-mode relative humidity where if it failed it would not call default ProSim relative humidity routine correctly." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.7.0 (4/26/2021)" & vbNewLine
        notes += "       Add: Added Import eRCM Pro Gas Set file option." & vbNewLine
        notes += "       Add: Added quick gas steam creation to table right click menu." & vbNewLine
        notes += "       Add: Added ability to draw on phase envelope plot." & vbNewLine
        notes += "       Add: Added estimated power to compress gas from enthalpy." & vbNewLine
        notes += "       Fix: Fixed unlinking processes not allowing input stream to be editable." & vbNewLine


        ' The separator is appended once whatever blank source lines surround it. Blank lines in
        ' the code add nothing to the text.
        notes += vbNewLine

        ' From here down, headers carry no release date. Some end with a trailing space and others
        ' with ': ', so header formats are not uniform across the history.
        notes += "Version 1.6.2 " & vbNewLine
        notes += "       Fix: Fixed pressing Enter on process drop down not allowing Next/Previous process buttons from functioning." & vbNewLine

        notes += vbNewLine

        notes += "Version 1.6.1 " & vbNewLine
        notes += "       Fix: Fixed linked processes from not correctly setting suction pressures." & vbNewLine
        notes += "       Fix: Fixed crash when typing in process drop down and clicking the Link check box." & vbNewLine
        ' Items within a release are not grouped by kind; here a Change line follows Fix lines.
        ' The displayed order is just the append order.
        notes += "    Change: Pressing Enter key on process drop down will now set the process name." & vbNewLine

        notes += vbNewLine

        ' Headers from this point put a colon after the version number instead of a date in
        ' parentheses.
        notes += "Version 1.6.0: " & vbNewLine
        notes += "       Add: Added export to eRCM Pro Gas Set file." & vbNewLine
        notes += "       Add: Added ability to name gas processes." & vbNewLine
        notes += "    Change: Changed phase diagram auto-plot minimum temperature from -450 F to -250 F." & vbNewLine
        notes += "    Change: Discharge pressure is automatically increased by 1 psiG if it is less than or equal to suction pressure." & vbNewLine
        notes += "    Change: Linked processes now will have synced pressures and temperatures. I.E. process 1 discharge pressure becomes process 2 suction pressure, etc." & vbNewLine
        notes += "    Change: Atmospheric pressure is now the same between all processes." & vbNewLine

        notes += vbNewLine

        notes += "Version 1.5.3: " & vbNewLine
        notes += "       Fix: Fixed crash when trying to create eRCM tables due to normalization rules." & vbNewLine

        notes += vbNewLine

        notes += "Version 1.5.2: " & vbNewLine
        notes += "    Change: User registration input text box is now always visible." & vbNewLine

        notes += vbNewLine

        notes += "Version 1.5.1: " & vbNewLine
        notes += "       Fix: Fixed rare crash when trying to plot phase envelope for some gas compositions with 0 % relative humidity." & vbNewLine

        notes += vbNewLine

        notes += "Version 1.5.0: " & vbNewLine
        notes += "       Add: Added Thermodynamics Property Table." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.4.6: " & vbNewLine
        notes += "       Fix: Fixed rare issue with flash routine issuing error at narrow pressure ranges for natural gas." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.4.5: " & vbNewLine
        notes += "       Fix: Fixed ProSim detailed relative humidity from always using 100% relative humidity if not 0%." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.4.4: " & vbNewLine
        notes += "       Fix: Again, fixed relative humidity from incorrectly normalizing when using less than 100% relative humidity." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.4.3: " & vbNewLine
        notes += "       Fix: Fixed relative humidity from incorrectly normalizing when using less than 100% relative humidity." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.4.2: " & vbNewLine
        notes += "       Fix: Fixed relative humidity incorrectly normalizing water." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.4.1: " & vbNewLine
        notes += "       Fix: Fixed rare crash when using Detailed mode and setting relative humidity." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.4.0: " & vbNewLine
        notes += "       Add: Added sliders for operating conditions." & vbNewLine
        notes += "       Add: Added Lite and Detailed modes." & vbNewLine
        notes += "       Add: Added optional Gas Process linking." & vbNewLine
        notes += "    Change: Optimized ProSim gas stream set up to increase speed." & vbNewLine
        notes += "    Change: Relative Humidity default now 'User Entered' for processes 2-6." & vbNewLine
        notes += "    Change: Better handling of water dropout for manual water entry." & vbNewLine
        notes += "       Fix: Fixed report from showing extra empty column for Flow table." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.3.4: " & vbNewLine
        notes += "       Add: Added Recent Files and Locations menu." & vbNewLine
        notes += "       Fix: If data was entered without saving, program will now ask if you are sure you want to exit." & vbNewLine
        notes += "       Fix: Fixed Outlook from issuing error message when submitting feedback with double quote characters in text." & vbNewLine
        notes += "       Fix: When loading older file and wanting to save to latest version, file save dialog now correctly auto-name file to current file rather than previous file." & vbNewLine
        notes += "       Fix: Compressor Resources window is no longer modal." & vbNewLine
        notes += "    Change: Critical Pressure/Temperature is now always in absolute pressure/temperature units." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.3.3: " & vbNewLine
        notes += "       Fix: Fixed incorrectly counting unique number of gases when using side streams resulting in over allowed number of gases error." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.3.2: " & vbNewLine
        notes += "       Add: Added Helium-4." & vbNewLine
        notes += "       Add: Added 1,1,1,2-TETRAFLUOROETHANE." & vbNewLine
        notes += vbNewLine

        notes += "Version 1.3.1: " & vbNewLine
        notes += "    Change: Auto-select ranges for curves now always uses 0 Kelvin and 0 atm for minimum temperature and pressure." & vbNewLine
        notes += vbNewLine

        ' The oldest release comes last. Its item line ends with vbNewLine but no separator
        ' follows, so the text ends with a single line break rather than an empty line.
        notes += "Version 1.3.0: " & vbNewLine
        notes += "       Add: Initial public release." & vbNewLine

        ' The full history is assigned in one step, so the box's text changes once per load rather
        ' than once per append.
        TextBox1.Text = notes
        ' Setting SelectionStart and SelectionLength to 0 puts the caret before the first
        ' character with nothing highlighted. The caret then sits at the newest release after the
        ' Text assignment.
        TextBox1.SelectionStart = 0
        TextBox1.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Close dismisses this window, and the text is not kept anywhere. Any later instance rebuilds
    ''' it from scratch in its Load handler.
    ''' </summary>
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
