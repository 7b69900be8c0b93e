''' <summary>
''' Shows a small window listing the document titles for one category and opens the matching web
''' document when a title is clicked. A caller picks the category with Setup, which stores the
''' number in WhatToShow, sets the window caption and fills Grid1 with one row per title. Later the
''' click handler reads that stored number together with the clicked row's index to choose a URL, so
''' the row order written in Setup and the index checks in the click handler must stay in step.
''' Picture boxes on the form open fixed social and home pages, and two cursor handlers make the
''' grid rows behave like links.
''' </summary>
Public Class frmLinks
    ''' <summary>
    ''' Category number from 1 to 9 set by Setup and read by Grid1_CellClick, which has no other way
    ''' to know which list is showing. It stays 0 until Setup runs, and 0 or any value outside 1 to
    ''' 9 matches no case in either Select, so nothing opens.
    ''' </summary>
    Private WhatToShow As Integer

    ''' <summary>
    ''' Clears the selection of the current cell when the form loads so no title starts out
    ''' highlighted. It relies on Grid1 already holding rows from Setup, because CurrentCell only
    ''' refers to a cell once the grid has one.
    ''' </summary>
    Private Sub frmLinks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Grid1.CurrentCell.Selected = False
    End Sub

    ''' <summary>
    ''' Fills the list for one category and records the choice for the click handler. Rows are
    ''' appended, not replaced, so it expects an empty grid. A Choice outside 1 to 9 leaves the
    ''' caption unchanged and adds no rows.
    ''' </summary>
    Public Sub Setup(ByVal Choice As Integer)
        WhatToShow = Choice

        ' Each case sets the caption and adds titles in order. A title's position within its case
        ' becomes its row index, counted from 0, and Grid1_CellClick checks that index in the case
        ' with the same number. Inserting, removing or reordering a title here needs the same
        ' change to the index checks there, or clicks will open the neighbouring document.
        Select Case Choice
            Case 1
                ' Text is the form's own caption, so the window title names the category being
                ' listed.
                Text = "Cylinders"
                Grid1.Rows.Add("Custom Cylinder Experience")
                Grid1.Rows.Add("Valve-in-head Cylinder Replacements")
                Grid1.Rows.Add("Cylinder Reapplication")
                Grid1.Rows.Add("Cylinder Refurbishment")
                Grid1.Rows.Add("NORLETEC Pistons and Rods")
                Grid1.Rows.Add("NORLETEC Wet and Dry Slip-fit Liners")
            Case 2
                Text = "Unloading"
                Grid1.Rows.Add("Performance Control Solutions")
                Grid1.Rows.Add("Valve Cap Clearance Pockets")
                Grid1.Rows.Add("Front Head Clearance Pockets")
                Grid1.Rows.Add("MultiPocket Clearance Pockets")
                Grid1.Rows.Add("Plug Unloaders (End Deactivators)")
                Grid1.Rows.Add("Radial Valve Unloaders")

                Grid1.Rows.Add("Rotavator End Deactivators")

                Grid1.Rows.Add("DuPlex/SimPlex Head End Bypass Unloaders")

                Grid1.Rows.Add("VariPocket Hydraulic Variable Volume Clearance Pockets")
                Grid1.Rows.Add("Pneumatic Gas and Air Actuators")
            Case 3
                Text = "Hardware"
                Grid1.Rows.Add("NORLETEC is an Authorized Distributor of Ariel Parts")
                Grid1.Rows.Add("NORLETEC is an Authorized Distributor of GE Oil & Gas Parts")
                Grid1.Rows.Add("Radial Valves")
                Grid1.Rows.Add("NORLETEC Poppets")
                Grid1.Rows.Add("ExactoTorque Jackbolts")
                Grid1.Rows.Add("Package Leakage Monitor")
                Grid1.Rows.Add("EnviroLine Oil Dipper")
                Grid1.Rows.Add("TorqLite Wrench")
                Grid1.Rows.Add("Crane Scales")
                Grid1.Rows.Add("Scavenging Valves")
            Case 4
                Text = "Software"
                Grid1.Rows.Add("eRCM Software Line")
                Grid1.Rows.Add("Automation Algorithms")
                Grid1.Rows.Add("Compressor Modeling and Tuning")
                Grid1.Rows.Add("eRCM Express")

            Case 5
                Text = "Services"
                Grid1.Rows.Add("Compressor Electrification")
                Grid1.Rows.Add("Finite Element Analysis (FEAs)")
                Grid1.Rows.Add("NORLETEC services Compression Equipment in the Shop and in the Field")
                Grid1.Rows.Add("Many Used Cylinders can be Completely Restored to As-new Condition")
                Grid1.Rows.Add("NORLETEC is a Distributor of Ariel Parts")
                Grid1.Rows.Add("NORLETEC is a Distributor of GE Oil & Gas Parts")
            ' The longest list: 14 titles at rows 0 to 13. Most of its links come from the
            ' resources folder rather than the sheet folder.
            Case 6
                Text = "Miscellaneous Resources"
                Grid1.Rows.Add("Identifying what Performance Reports you Really need from the Packager/OEM")
                Grid1.Rows.Add("Collection of useful Resources for Compression Industry")
                Grid1.Rows.Add("Experts at Creating Custom Cylinders")
                Grid1.Rows.Add("Step-less Variable Volume Clearance Device")
                Grid1.Rows.Add("Custom-engineered High-performance Cylinders can Revitalize your Assets")
                Grid1.Rows.Add("Optimization & Revitalization of Reciprocating Compression Assets")
                Grid1.Rows.Add("Animated Double Acting Compressor Cylinder - YouTube video")
                Grid1.Rows.Add("Monitor and Quantify Compressor Piston Rod Packing Leakage")
                Grid1.Rows.Add("Article discussing Reciprocating Compressor Rod Loads")
                Grid1.Rows.Add("Controlling Fugitive Emissions")
                Grid1.Rows.Add("GMC Short Course Discussing Various Compressor Unloading Devices")
                Grid1.Rows.Add("GMC Paper Discussing Various Options for Properly Controlling Compressors")
                Grid1.Rows.Add("Data collection sheet for data required to model a compressor")
                Grid1.Rows.Add("Inside Business: Review of NORLETEC Services, Inc - YouTube Video")
            ' Both titles here also appear under case 4, and both categories open the same two
            ' sheets.
            Case 7
                Text = "Automation"
                Grid1.Rows.Add("eRCM Express™ Performance Prediction and Safety Advisor")
                Grid1.Rows.Add("Automation Algorithms")
            Case 8
                Text = "Valves"
                Grid1.Rows.Add("Poppet Valves")
                Grid1.Rows.Add("Poppets & Springs")
                Grid1.Rows.Add("Radial Poppet Valves")
                Grid1.Rows.Add("Radial Valve Unloaders")
                Grid1.Rows.Add("Rotavator™ Unloaders")
                Grid1.Rows.Add("Valves for Ariel Compressors")
                Grid1.Rows.Add("Valves for GE Compressors")
            Case 9
                Text = "Acoustics"
                Grid1.Rows.Add("Performance Augmentation Network™ (PAN)")
                Grid1.Rows.Add("Tunable Side Branch Absorber™ (TSBA)")
                Grid1.Rows.Add("Dynamic Variable Orifice™ (DVO)")

        End Select
    End Sub

    ''' <summary>
    ''' Turns a click on a title into a document opened through Process.Start. Two keys choose the
    ''' URL: WhatToShow picks the category case, and the current cell's row index picks the entry
    ''' within it. For example, after Setup(9) a click on the second row gives row index 1, so Case
    ''' 9 joins URLFlySheets with the second acoustics sheet name and passes the full address to
    ''' Process.Start.
    ''' </summary>
    Private Sub Grid1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid1.CellClick
        ' Base folder for single-product sheets, which most branches extend with a file name. Both
        ' base strings end in a slash, so file names are appended without adding one.
        Dim URLFlySheets As String = "https://www.aciservices.example/wp-content/uploads/fly-sheets/"
        ' Base folder for papers and other reference documents. Only Case 6 uses it.
        Dim URLResources As String = "https://www.aciservices.example/wp-content/uploads/compressor-resources/"
        ' Clicks on the column header arrive with RowIndex -1 and are ignored. The text test also
        ' skips cells whose value is blank or Nothing, because in Visual Basic a Nothing string
        ' compares equal to "", so clicking an empty cell opens nothing.
        If e.RowIndex < 0 OrElse CStr(Grid1(e.ColumnIndex, e.RowIndex).Value) = "" Then Exit Sub
        ' These cases mirror those in Setup one for one. Each case uses separate If checks rather
        ' than ElseIf, but the index can match only one of them, so a click opens at most one
        ' address. A row index with no matching check opens nothing.
        Select Case WhatToShow
            Case 1
                ' Within each case the index runs from 0 to one less than the number of titles
                ' Setup added for that case: here 0 to 5 for the six titles.
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start(URLFlySheets + "MKT-1066-Custom-Cylinder-Solution.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLFlySheets + "MKT-1069-V-i-H-Cylinder-Replacements.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 2 Then
                    Process.Start(URLFlySheets + "MKT-1080-Cylinder-Modernization.pdf ")
                End If
                If Grid1.CurrentCell.RowIndex = 3 Then
                    Process.Start(URLFlySheets + "MKT-1081-Cylinder-Refurbishment.pdf")
                End If

                If Grid1.CurrentCell.RowIndex = 4 Then
                    Process.Start(URLFlySheets + "MKT-1045-Piston-Rods.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 5 Then
                    Process.Start(URLFlySheets + "MKT-1063-Compressor-Cylinder-Liners.pdf")
                End If
            ' Rows 5 and 6 open the same unloader sheets that Case 8 opens at rows 3 and 4. A
            ' renamed file therefore has to be changed in both places.
            Case 2
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start(URLFlySheets + "MKT-1067-Performance-Control-Solutions.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLFlySheets + "MKT-1093-Valve-Cap-Pockets.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 2 Then
                    Process.Start(URLFlySheets + "MKT-1094-Front-Head-Pockets.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 3 Then
                    Process.Start(URLFlySheets + "MKT-1092-MultiPocket.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 4 Then
                    Process.Start(URLFlySheets + "MKT-1095-Plug-type-Deactivators.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 5 Then
                    Process.Start(URLFlySheets + "MKT-1101-Radial-Valve-Unloaders.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 6 Then
                    Process.Start(URLFlySheets + "MKT-1160-Rotavator-End-Deactivators.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 7 Then
                    Process.Start(URLFlySheets + "MKT-1059-SimPlex-DuPlex-Unloaders.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 8 Then
                    Process.Start(URLFlySheets + "MKT-1065-VariPocket.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 9 Then
                    Process.Start(URLFlySheets + "MKT-1052-Manual-Unloader-Upgrade.pdf")
                End If
            Case 3

                ' Not every entry builds its URL from a base folder. This one, and Case 5 row 4,
                ' pass a complete page address as written.
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start("https://aciservices.example/norletec-replacement-parts/")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLFlySheets + "MKT-1220-Authorized-GE-Oil-and-Gas-Parts-Distributor.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 2 Then
                    ' Rows 2 and 3 open the same valve and poppet sheets that Case 8 opens at rows
                    ' 2 and 1.
                    Process.Start(URLFlySheets + "MKT-1110-Radial-Valves.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 3 Then
                    Process.Start(URLFlySheets + "MKT-1120-NORLETEC-Poppets.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 4 Then
                    Process.Start(URLFlySheets + "MKT-1053-ExactoTorque.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 5 Then
                    Process.Start(URLFlySheets + "MKT-1070-Package-Leakage-Monitor.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 6 Then
                    Process.Start(URLFlySheets + "MKT-1072-EnviroLine-Oil-Dipper.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 7 Then
                    Process.Start(URLFlySheets + "MKT-1073-TorqLite-Wrench.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 8 Then
                    Process.Start(URLFlySheets + "MKT-1062-Crane-Scale.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 9 Then
                    Process.Start(URLFlySheets + "MKT-1150-SCAVENGING-VALVES.pdf")
                End If
            Case 4
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start(URLFlySheets + "MKT-1090-eRCM-Software-Line.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLFlySheets + "MKT-1091-Automation-Algorithms.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 2 Then
                    Process.Start(URLFlySheets + "MKT-1096-Unit-Modeling-and-Tuning.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 3 Then
                    Process.Start(URLFlySheets + "MKT-1240-eRCM-Express.pdf")
                End If
            Case 5
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start(URLFlySheets + "MKT-1200-Compressor-Electrification.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLFlySheets + "MKT-1180-FEA.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 2 Then
                    Process.Start(URLFlySheets + "MKT-1230-Mechanical-Services.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 3 Then
                    ' Same refurbishment sheet as Case 1 row 3, so a new file name has to be
                    ' changed in both branches.
                    Process.Start(URLFlySheets + "MKT-1081-Cylinder-Refurbishment.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 4 Then
                    Process.Start("https://aciservices.example/norletec-replacement-parts/")
                End If
                If Grid1.CurrentCell.RowIndex = 5 Then
                    Process.Start(URLFlySheets + "MKT-1220-GE-Oil-and-Gas-Parts-Distributor.pdf")
                End If
            Case 6
                ' Rows 0 to 3 build their URLs from URLResources, not the sheet folder.
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start(URLResources + "What-Performance-Do-You-Really-Need.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLResources + "Compressor-Resources.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 2 Then
                    Process.Start(URLResources + "NORLETEC-Custom-Cylinder-Experience-Paper.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 3 Then
                    Process.Start(URLResources + "2010-GMC-Gazette---New-Unloader-Products.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 4 Then
                    ' The only entry in Case 6 that draws on the sheet folder instead of
                    ' URLResources.
                    Process.Start(URLFlySheets + "MKT-1066-Custom-Cylinder-Solution-1.pdf ")
                End If
                If Grid1.CurrentCell.RowIndex = 5 Then
                    Process.Start(URLResources + "NORLETEC-Project-Summary-Paper.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 6 Then
                    ' The video entries at rows 6 and 13 open complete YouTube addresses instead
                    ' of a file under a base folder.
                    Process.Start("http://www.youtube.com/watch?feature=player_embedded&v=E6_jw841vKE")
                End If
                If Grid1.CurrentCell.RowIndex = 7 Then
                    Process.Start(URLResources + "Packing-Leakage-Rates-and-Economics.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 8 Then
                    Process.Start(URLResources + "CT2_RodLoads.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 9 Then
                    Process.Start(URLResources + "FUGITIVE-EMISSIONS-0907.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 10 Then
                    Process.Start(URLResources + "GMC2009-Load-and-Flow-Control-Devices.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 11 Then
                    Process.Start(URLResources + "An-Automation-Method-for-Controlling-Reciprocating-Compressors-Final.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 12 Then
                    Process.Start(URLResources + "eRCM_Data_Input_Sheet.pdf")
                End If

                ' Row 13 is the last of the 14 titles. Any title appended to Case 6 in Setup needs
                ' a new check after this one, using index 14.
                If Grid1.CurrentCell.RowIndex = 13 Then
                    Process.Start("http://www.youtube.com/watch?v=gVjwaSt1c_0&feature=player_embedded")
                End If

            ' Opens the same two sheets as Case 4 rows 3 and 1, in the order the titles were added
            ' for this category.
            Case 7
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start(URLFlySheets + "MKT-1240-eRCM-Express.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLFlySheets + "MKT-1091-Automation-Algorithms.pdf")
                End If
            Case 8
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start(URLFlySheets + "MKT-1130-NORLETEC-Poppet-Valves.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLFlySheets + "MKT-1120-NORLETEC-Poppets.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 2 Then
                    Process.Start(URLFlySheets + "MKT-1110-Radial-Valves.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 3 Then
                    Process.Start(URLFlySheets + "MKT-1101-Radial-Valve-Unloaders.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 4 Then
                    Process.Start(URLFlySheets + "MKT-1160-Rotavator-End-Deactivators.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 5 Then
                    Process.Start(URLFlySheets + "MKT-1210-Authorized-Ariel-Parts-Distributor.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 6 Then
                    Process.Start(URLFlySheets + "MKT-1220-GE-Oil-and-Gas-Parts-Distributor.pdf")
                End If
            ' Handles rows 0 to 2, one for each of the three titles Setup adds for this category.
            Case 9
                If Grid1.CurrentCell.RowIndex = 0 Then
                    Process.Start(URLFlySheets + "MKT-1242-PAN.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 1 Then
                    Process.Start(URLFlySheets + "MKT-1243-TSBA.pdf")
                End If
                If Grid1.CurrentCell.RowIndex = 2 Then
                    Process.Start(URLFlySheets + "MKT-1244-DVO.pdf")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows a hand cursor over any cell, empty ones included, so the titles read as clickable
    ''' links.
    ''' </summary>
    Private Sub Grid1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grid1.CellMouseEnter
        Grid1.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Restores the normal pointer when the mouse leaves a cell, so the hand shows only while over
    ''' the grid's cells.
    ''' </summary>
    Private Sub Grid1_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Grid1.CellMouseLeave
        Grid1.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The picture boxes are fixed links that do not depend on WhatToShow. This one opens the
    ''' Facebook page, and the handlers below open the Twitter page, the site's home page and the
    ''' LinkedIn page.
    ''' </summary>
    Private Sub pbFacebook_Click(sender As Object, e As EventArgs) Handles pbFacebook.Click
        Process.Start("http://www.facebook.com/pages/NORLETEC-Services-Inc/238564959500035")
    End Sub

    Private Sub pbTwitter_Click(sender As Object, e As EventArgs) Handles pbTwitter.Click
        Process.Start("https://twitter.com/#!/NORLETECServicesInc")
    End Sub

    ''' <summary>
    ''' Opens the home page of the same site that the grid's document links point into.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Process.Start("https://aciservices.example/")
    End Sub

    Private Sub pbLinkedIn_Click(sender As Object, e As EventArgs) Handles pbLinkedIn.Click
        Process.Start("http://www.linkedin.com/company/norletec-services-inc")
    End Sub
End Class
