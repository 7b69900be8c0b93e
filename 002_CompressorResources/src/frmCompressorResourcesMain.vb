''' <summary>
''' Shows a fixed-size window of picture tiles, and opens a document chosen from a pop-up menu
''' through the system's address handler. Each tile click handler stores its tile number in
''' TileClicked and rebuilds the shared ContextMenuStrip1 from scratch. It then tags each entry's
''' Name with the entry's position, wires every entry to MenuStripItem_Click, and shows the menu at
''' the mouse. MenuStripItem_Click pairs TileClicked with that position to pick one address from a
''' hard-coded table, so a tile handler must run before any entry can be clicked. The remaining
''' picture handlers open one fixed address each, without the menu.
''' </summary>
Public Class frmCompressorResourcesMain


    ''' <summary>
    ''' Secondary form instance created when this form is constructed; nothing here shows it, and
    ''' FormClosed closes it along with this window.
    ''' </summary>
    Dim LinkFrm As New frmLinks
    ''' <summary>
    ''' Number of the tile whose menu was built last, 1 to 9, set by the matching tile handler. It
    ''' starts at 0, which has no Case in MenuStripItem_Click. It must be set before the menu is
    ''' shown, because the click handler reads it instead of inspecting the menu.
    ''' </summary>
    Dim TileClicked As Integer

    Private Sub frmCompressorResources_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Removing the maximize button and using a fixed single border stops the user from
        ' resizing the window, so the tile layout keeps its design size.
        Me.MaximizeBox = False
        Me.FormBorderStyle = FormBorderStyle.FixedSingle


    End Sub

    Private Sub pbCylinders_Click(sender As Object, e As EventArgs) Handles pbCylinders.Click

        ' Sets the tile number before the menu is built; MenuStripItem_Click uses 1 to select the
        ' six cylinder documents, indexes 0 to 5.
        TileClicked = 1

        ' Clearing drops the entries of whichever tile was opened before. Each Add below creates a
        ' new item, so the loop attaches exactly one Click handler to each new item. Earlier
        ' handlers stay on the discarded items rather than stacking up on these.
        ContextMenuStrip1.Items.Clear()

        ' Add order fixes the index each entry gets, and that index is the key MenuStripItem_Click
        ' tests. For example, the third entry here gets index 2, and Case 1 opens the matching
        ' document when ItemNumber is 2.
        ContextMenuStrip1.Items.Add("Custom Cylinder Experience")
        ContextMenuStrip1.Items.Add("Valve-in-head Cylinder Replacements")
        ContextMenuStrip1.Items.Add("Cylinder Reapplication")
        ContextMenuStrip1.Items.Add("Cylinder Refurbishment")
        ContextMenuStrip1.Items.Add("NORLETEC Pistons and Rods")
        ContextMenuStrip1.Items.Add("NORLETEC Wet and Dry Slip-fit Liners")

        Dim i As Integer



        ' Walks every entry just added, from 0 to Count - 1, so the indexes always start at 0 and
        ' have no gaps.
        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ' The Integer is implicitly converted to its decimal text, so entry 3 gets Name "3";
            ' MenuStripItem_Click turns it back into a number with CInt.
            ContextMenuStrip1.Items(i).Name = i

            ' All entries share one handler; which entry was clicked is recovered from sender, not
            ' from which handler runs.
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click
        Next i

        ' Cursor.Position is in screen coordinates, which is what ContextMenuStrip.Show(Point)
        ' takes, so the menu opens at the mouse pointer over the clicked tile.
        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)

    End Sub

    Private Sub pbUnloading_Click(sender As Object, e As EventArgs) Handles pbUnloading.Click


        ' Tile 2 builds ten entries, indexes 0 to 9, matching the ten If tests in Case 2.
        TileClicked = 2
        ContextMenuStrip1.Items.Clear()

        ContextMenuStrip1.Items.Add("Performance Control Solutions")
        ContextMenuStrip1.Items.Add("Valve Cap Clearance Pockets")
        ContextMenuStrip1.Items.Add("Front Head Clearance Pockets")
        ContextMenuStrip1.Items.Add("MultiPocket Clearance Pockets")
        ContextMenuStrip1.Items.Add("Plug Unloaders (End Deactivators)")
        ContextMenuStrip1.Items.Add("Radial Valve Unloaders")
        ContextMenuStrip1.Items.Add("Rotavator End Deactivators")
        ContextMenuStrip1.Items.Add("DuPlex/SimPlex Head End Bypass Unloaders")
        ContextMenuStrip1.Items.Add("VariPocket Hydraulic Variable Volume Clearance Pockets")
        ContextMenuStrip1.Items.Add("Pneumatic Gas and Air Actuators")

        Dim i As Integer

        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ContextMenuStrip1.Items(i).Name = i
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click
        Next i

        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)

    End Sub

    Private Sub pbMiscHardware_Click(sender As Object, e As EventArgs) Handles pbMiscHardware.Click


        ' Tile 3 builds nine entries, indexes 0 to 8, and Case 3 tests exactly those.
        TileClicked = 3
        ContextMenuStrip1.Items.Clear()

        ContextMenuStrip1.Items.Add("NORLETEC is an Authorized Distributor of Ariel Parts")
        ContextMenuStrip1.Items.Add("Radial Valves")
        ContextMenuStrip1.Items.Add("NORLETEC Poppets")
        ContextMenuStrip1.Items.Add("ExactoTorque Jackbolts")
        ContextMenuStrip1.Items.Add("Package Leakage Monitor")
        ContextMenuStrip1.Items.Add("EnviroLine Oil Dipper")
        ContextMenuStrip1.Items.Add("TorqLite Wrench")
        ContextMenuStrip1.Items.Add("Crane Scales")
        ContextMenuStrip1.Items.Add("Scavenging Valves")

        Dim i As Integer

        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ContextMenuStrip1.Items(i).Name = i
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click
        Next i

        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)


    End Sub

    Private Sub pbSoftware_Click(sender As Object, e As EventArgs) Handles pbSoftware.Click

        ' Tile 4 has four entries; in Case 4, index 3 opens a full web page address instead of a
        ' file under FlySheetPath.
        TileClicked = 4
        ContextMenuStrip1.Items.Clear()

        ContextMenuStrip1.Items.Add("eRCM Software Line")
        ContextMenuStrip1.Items.Add("Automation Algorithms")
        ContextMenuStrip1.Items.Add("Compressor Modeling and Tuning")
        ContextMenuStrip1.Items.Add("eRCM Express")

        Dim i As Integer

        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ContextMenuStrip1.Items(i).Name = i
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click
        Next i

        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)

    End Sub

    Private Sub pbServices_Click(sender As Object, e As EventArgs) Handles pbServices.Click

        ' Tile 5 has five entries, indexes 0 to 4; two of its documents are also opened from tiles
        ' 1 and 3.
        TileClicked = 5
        ContextMenuStrip1.Items.Clear()

        ContextMenuStrip1.Items.Add("Compressor Electrification")
        ContextMenuStrip1.Items.Add("Finite Element Analysis (FEAs)")
        ContextMenuStrip1.Items.Add("NORLETEC services Compression Equipment in the Shop and in the Field")
        ContextMenuStrip1.Items.Add("Many Used Cylinders can be Completely Restored to As-new Condition")
        ContextMenuStrip1.Items.Add("NORLETEC is a Distributor of Ariel Parts")

        Dim i As Integer

        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ContextMenuStrip1.Items(i).Name = i
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click
        Next i

        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)

    End Sub

    Private Sub pbMiscResources_Click(sender As Object, e As EventArgs) Handles pbMiscResources.Click

        ' Tile 6 has eleven entries, indexes 0 to 10, the longest menu; Case 6 builds its file
        ' addresses on ResourcePath rather than FlySheetPath.
        TileClicked = 6
        ContextMenuStrip1.Items.Clear()
        ContextMenuStrip1.Items.Add("Identifying what Performance Reports you Really need from the Packager/OEM")
        ContextMenuStrip1.Items.Add("Collection of useful Resources for Compression Industry")
        ContextMenuStrip1.Items.Add("Experts at Creating Custom Cylinders")
        ContextMenuStrip1.Items.Add("Optimization & Revitalization of Reciprocating Compression Assets")
        ContextMenuStrip1.Items.Add("Animated Double Acting Compressor Cylinder - YouTube video")
        ContextMenuStrip1.Items.Add("Monitor and Quantify Compressor Piston Rod Packing Leakage")
        ContextMenuStrip1.Items.Add("Article discussing Reciprocating Compressor Rod Loads")
        ContextMenuStrip1.Items.Add("Controlling Fugitive Emissions")
        ContextMenuStrip1.Items.Add("GMC Short Course Discussing Various Compressor Unloading Devices")
        ContextMenuStrip1.Items.Add("GMC Paper Discussing Various Options for Properly Controlling Compressors")
        ContextMenuStrip1.Items.Add("Data collection sheet for data required to model a compressor")

        Dim i As Integer

        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ContextMenuStrip1.Items(i).Name = i
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click

        Next i

        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)
    End Sub

    Private Sub frmCompressorResourcesMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the helper form once this window has closed.
        LinkFrm.Close()
    End Sub

    Private Sub pbAutomation_Click(sender As Object, e As EventArgs) Handles pbAutomation.Click

        ' Tile 7 has two entries, and both open addresses that Case 4 also opens: one web page and
        ' one file.
        TileClicked = 7
        ContextMenuStrip1.Items.Clear()

        ContextMenuStrip1.Items.Add("eRCM Express™ Performance Prediction and Safety Advisor")
        ContextMenuStrip1.Items.Add("Automation Algorithms")

        Dim i As Integer

        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ContextMenuStrip1.Items(i).Name = i
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click
        Next i

        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)

    End Sub

    Private Sub pbValves_Click(sender As Object, e As EventArgs) Handles pbValves.Click

        ' Tile 8 has six entries, indexes 0 to 5; five of its six documents are also opened from
        ' tiles 2, 3 or 5.
        TileClicked = 8
        ContextMenuStrip1.Items.Clear()

        ContextMenuStrip1.Items.Add("Poppet Valves")
        ContextMenuStrip1.Items.Add("Poppets & Springs")
        ContextMenuStrip1.Items.Add("Radial Poppet Valves")
        ContextMenuStrip1.Items.Add("Radial Valve Unloaders")
        ContextMenuStrip1.Items.Add("Rotavator™ Unloaders")
        ContextMenuStrip1.Items.Add("Valves for Ariel Compressors")

        Dim i As Integer

        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ContextMenuStrip1.Items(i).Name = i
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click
        Next i

        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)
    End Sub

    Private Sub pbAcoustics_Click(sender As Object, e As EventArgs) Handles pbAcoustics.Click

        ' Tile 9 has three entries, indexes 0 to 2, each tied to one sheet in Case 9.
        TileClicked = 9
        ContextMenuStrip1.Items.Clear()

        ContextMenuStrip1.Items.Add("Performance Augmentation Network™ (PAN)")
        ContextMenuStrip1.Items.Add("Tunable Side Branch Absorber™ (TSBA)")
        ContextMenuStrip1.Items.Add("Dynamic Variable Orifice™ (DVO)")

        Dim i As Integer

        For i = 0 To ContextMenuStrip1.Items.Count - 1

            ContextMenuStrip1.Items(i).Name = i
            AddHandler ContextMenuStrip1.Items(i).Click, AddressOf MenuStripItem_Click

        Next i

        ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)

    End Sub

    ''' <summary>
    ''' Shared click handler for every entry in every tile menu. The document it opens depends on
    ''' two values. TileClicked is set by the tile handler that last built the menu. The entry's
    ''' position in that menu is carried in its Name. The two tables must stay in step: adding,
    ''' removing or reordering an Add call in a tile handler shifts the indexes below it, and the
    ''' matching If tests here must change with it.
    ''' </summary>
    Private Sub MenuStripItem_Click(sender As Object, e As EventArgs)

        ' Common prefix for the product sheet documents; each branch appends a file name to it, so
        ' moving that folder takes one change here.
        Dim FlySheetPath As String = "https://vendor.example/wp-content/uploads/fly-sheets/"
        ' Prefix for the papers and reference documents opened by Case 6.
        Dim ResourcePath As String = "https://vendor.example/wp-content/uploads/compressor-resources/"

        ' Items that Add(String) creates on a ContextMenuStrip are ToolStripMenuItem objects, so
        ' the cast holds for every entry the tile handlers wired. CInt parses the Name text set
        ' there, for example "5" becomes 5.
        Dim ItemNumber As Integer = CInt(DirectCast(sender, ToolStripMenuItem).Name)

        ' Only values 1 to 9 have a Case and there is no Case Else, so an unmatched tile number or
        ' index passes every test and nothing is opened.
        Select Case TileClicked

            Case 1
                ' The If tests run in turn, and the indexes within a Case are distinct, so at most
                ' one Process.Start runs per click.
                If ItemNumber = 0 Then

                    ' Process.Start with a document address hands it to the shell, which opens it
                    ' with the user's default handler, such as the browser or a PDF viewer.
                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1066-Custom-Cylinder-Solution.pdf")

                End If

                If ItemNumber = 1 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1069-V-i-H-Cylinder-Replacements.pdf")


                End If

                If ItemNumber = 2 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1080-Cylinder-Modernization.pdf")


                End If

                If ItemNumber = 3 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1081-Cylinder-Refurbishment.pdf")

                End If

                If ItemNumber = 4 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1045-Piston-Rods.pdf")

                End If

                If ItemNumber = 5 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1063-Compressor-Cylinder-Liners.pdf")

                End If

                ' Visual Basic cases never fall through, so Exit Select only leaves the block;
                ' control would reach End Select anyway.
                Exit Select

            Case 2

                ' Example: in tile 2 the sixth Add call gets Name "5", so ItemNumber is 5 and the
                ' index 5 test below opens its sheet. Inserting an entry above it in
                ' pbUnloading_Click would shift it to 6 and open the wrong sheet unless these
                ' tests change too.
                If ItemNumber = 0 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1067-Performance-Control-Solutions.pdf")


                End If


                If ItemNumber = 1 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1093-Valve-Cap-Pockets.pdf")

                End If

                If ItemNumber = 2 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1094-Front-Head-Pockets.pdf")

                End If

                If ItemNumber = 3 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1092-MultiPocket.pdf")

                End If
                If ItemNumber = 4 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1095-Plug-type-Deactivators.pdf")

                End If

                If ItemNumber = 5 Then

                    ' Tile 8 index 3 opens this same sheet. Each copy of the file name is separate
                    ' text, so a rename must be made in both places.
                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1101-Radial-Valves.pdf")

                End If

                If ItemNumber = 6 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1160-Rotavator-End-Deactivators.pdf")


                End If

                If ItemNumber = 7 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1059-SimPlex-DuPlex-Unloaders.pdf")

                End If

                If ItemNumber = 8 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1065-VariPocket.pdf")

                End If

                If ItemNumber = 9 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1052-Manual-Unloader-Upgrade.pdf")

                End If

                Exit Select

            Case 3

                If ItemNumber = 0 Then

                    ' The same document is opened by tile 5 index 4 and tile 8 index 5.
                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1210-Authorized-Ariel-Distributor.pdf")

                End If

                If ItemNumber = 1 Then


                    ' Tile 8 index 2 opens the same sheet.
                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1110-Radial-Valves.pdf")

                End If

                If ItemNumber = 2 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1120-NORLETEC-Poppets.pdf")

                End If

                If ItemNumber = 3 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1053-ExactoTorque.pdf")

                End If
                If ItemNumber = 4 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1070-Package-Leakage-Monitor.pdf")

                End If

                If ItemNumber = 5 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1072-EnviroLine-Oil-Dipper.pdf")

                End If

                If ItemNumber = 6 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1073-TorqLite-Wrench.pdf")

                End If

                If ItemNumber = 7 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1062-Crane-Scale.pdf")

                End If
                If ItemNumber = 8 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1150-SCAVENGING-VALVES.pdf")


                End If

                Exit Select

            Case 4

                If ItemNumber = 0 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1090-eRCM-Software-Line.pdf")

                End If

                If ItemNumber = 1 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1091-Automation-Algorithms.pdf")
                End If

                If ItemNumber = 2 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1096-Unit-Modeling-and-Tuning.pdf")

                End If


                If ItemNumber = 3 Then

                    ' This is a complete address, not built on FlySheetPath; tile 7 index 0 opens
                    ' the same page.
                    System.Diagnostics.Process.Start("https://vendor.example/ercm-express/")
                End If


                Exit Select

            Case 5

                If ItemNumber = 0 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1200-Compressor-Electrification.pdf")

                End If

                If ItemNumber = 1 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1180-FEA.pdf")

                End If

                If ItemNumber = 2 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1230-Mechanical-Services.pdf")

                End If

                If ItemNumber = 3 Then

                    ' Reuses the sheet that tile 1 opens for index 3.
                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1081-Cylinder-Refurbishment.pdf")

                End If

                If ItemNumber = 4 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1210-Authorized-Ariel-Distributor.pdf")
                End If

                Exit Select

            Case 6

                If ItemNumber = 0 Then

                    ' Every branch in Case 6 builds on ResourcePath except index 4, which passes a
                    ' full external video address.
                    System.Diagnostics.Process.Start(ResourcePath & "What-Performance-Do-You-Really-Need.pdf")

                End If

                If ItemNumber = 1 Then

                    System.Diagnostics.Process.Start(ResourcePath & "Compressor-Resources.pdf")
                End If

                If ItemNumber = 2 Then

                    System.Diagnostics.Process.Start(ResourcePath & "NORLETEC-Custom-Cylinder-Experience-Paper.pdf")
                End If

                If ItemNumber = 3 Then
                    System.Diagnostics.Process.Start(ResourcePath & "NORLETEC-Project-Summary-Paper.pdf")

                End If

                If ItemNumber = 4 Then

                    ' The full address is passed as is, so the shell opens it in the default
                    ' browser like the other entries.
                    System.Diagnostics.Process.Start("http://www.youtube.com/watch?feature=player_embedded&v=E6_jw841vKE")


                End If
                If ItemNumber = 5 Then

                    System.Diagnostics.Process.Start(ResourcePath & "Packing-Leakage-Rates-and-Economics.pdf")


                End If

                If ItemNumber = 6 Then


                    System.Diagnostics.Process.Start(ResourcePath & "CT2_RodLoads.pdf")

                End If

                If ItemNumber = 7 Then

                    System.Diagnostics.Process.Start(ResourcePath & "FUGITIVE-EMISSIONS-0907.pdf")


                End If

                If ItemNumber = 8 Then

                    System.Diagnostics.Process.Start(ResourcePath & "GMC2009-Load-and-Flow-Control-Devices.pdf")


                End If

                If ItemNumber = 9 Then

                    System.Diagnostics.Process.Start(ResourcePath & "An-Automation-Method-for-Controlling-Reciprocating-Compressors-Final.pdf")


                End If


                If ItemNumber = 10 Then

                    ' Index 10 is the last entry of tile 6 and matches its eleventh Add call.
                    System.Diagnostics.Process.Start(ResourcePath & "eRCM_Data_Input_Sheet.pdf")

                End If

                Exit Select

            Case 7

                If ItemNumber = 0 Then

                    System.Diagnostics.Process.Start("https://vendor.example/ercm-express/")

                End If

                If ItemNumber = 1 Then


                    ' Same sheet as tile 4 index 1.
                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1091-Automation-Algorithms.pdf")
                End If


                Exit Select

            Case 8

                If ItemNumber = 0 Then

                    ' Index 0 is the only tile 8 document that no other tile opens.
                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1130-NORLETEC-Poppet-Valves.pdf")


                End If

                If ItemNumber = 1 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1120-NORLETEC-Poppets.pdf")

                End If

                If ItemNumber = 2 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1110-Radial-Valves.pdf")

                End If

                If ItemNumber = 3 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1101-Radial-Valves.pdf")

                End If
                If ItemNumber = 4 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1160-Rotavator-End-Deactivators.pdf")
                End If
                If ItemNumber = 5 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1210-Authorized-Ariel-Distributor.pdf")
                End If

                Exit Select

            Case 9

                If ItemNumber = 0 Then

                    ' The three tile 9 sheets are tested in the same order their entries were
                    ' added in pbAcoustics_Click.
                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1242-PAN.pdf")

                End If

                If ItemNumber = 1 Then


                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1243-TSBA.pdf")
                End If

                If ItemNumber = 2 Then

                    System.Diagnostics.Process.Start(FlySheetPath & "MKT-1244-DVO.pdf")

                End If


                Exit Select

        End Select


    End Sub
    Private Sub pbFacebook_Click(sender As Object, e As EventArgs) Handles pbFacebook.Click
        ' Opens a fixed social page directly, without the menu and without reading TileClicked.
        System.Diagnostics.Process.Start("http://www.facebook.com/pages/Example-Vendor-Inc/100000000000001")
    End Sub
    Private Sub pbTwitter_Click(sender As Object, e As EventArgs)
        System.Diagnostics.Process.Start("https://twitter.com/#!/ExampleVendorInc")
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Opens the home page address through the same shell handler the menu entries use.
        System.Diagnostics.Process.Start("https://www.vendor.example/")
    End Sub

    Private Sub pbLinkedIn_Click(sender As Object, e As EventArgs) Handles pbLinkedIn.Click
        ' Opens a fixed company profile page directly, independent of the tile menus.
        System.Diagnostics.Process.Start("http://www.linkedin.com/company/example-vendor-inc")
    End Sub
End Class
