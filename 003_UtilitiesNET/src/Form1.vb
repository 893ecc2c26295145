Public Class Form1
#Region "Form Methods"
    Private Sub RetrieveData()

    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            'Initiate Visit
            VisitLink()

        Catch ex As Exception
            MessageBox.Show("Δυστυχώς υπήρξε πρόβλημα με την πρόσβαση στην ιστοσελίδα! Λυπούμαστε...")
        End Try

    End Sub

    Public Sub VisitLink()
        ' Change the color of the link text by setting LinkVisited
        ' to True.
        LinkLabel1.LinkVisited = True
        'Call the Process.Start method to open the default browser
        'with a URL
        System.Diagnostics.Process.Start("http://www.softhouse.example")
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '1. Initialize Variables
        Definitions.CustomerName = ""
        ' These are cleared first so that any field the lookups below leave unset shows as empty.
        Definitions.CustomerSN = ""
        Definitions.LicType = ""
        Definitions.LicDays = ""

        '2.Retrieve values from Key
        If Not Key_GetLicData() Then
            ' Customer data is read here only when Key_GetLicData returns False.
            GetCustomerData()
        End If

        'Set Licence Type (could be 1, 2 or 3)
        If Definitions.LicType = "" Then
            ' An empty licence type becomes "2". Only "1" shows as temporary, so this default
            ' reads as permanent.
            Definitions.LicType = "2"
        End If

        '3.Display Data
        Dim strAbout As String
        Dim strModules As String
        Dim Release As String

        'Get available modules
        Dim intModules As Integer = Definitions.Modules

        '3.1. Get Release date of current version
        Release = GetKeyRelease()

        '3.2. Get PathnameCAD folder
        Try
            Dim str1 = ""
            Dim str2 = ""
            Dim str3 = ""
            ' Release must hold at least six characters: the first four become the version and
            ' everything from index 6 on becomes the date. A shorter value throws, and the message
            ' lands in Label7.
            Dim bStart = Get_KeyStartCfg(str1, str2, str3)
            ' When Get_KeyStartCfg returns False, no box or label below is filled and all stay
            ' empty.
            If bStart Then
                ' Only an exact "Stat" selects the first edition name; any other value selects the
                ' second.
                If str2 = "Stat" Then
                    strAbout = "ΚΛΕΙδΙ - Οπλισμοί"
                Else
                    strAbout = "ΚΛΕΙδΙ - Αρχιτεκτονικό"
                End If

                '3.3. Create the about file name
                strAbout = strAbout & ", v. " & Release.Substring(0, 4)
                VersionBox.Text = strAbout

                'Set the licence type
                If Definitions.LicType = "1" Then
                    strAbout = "Προσωρινή"
                Else
                    strAbout = "Μόνιμη"
                End If

                Label7.Text = strAbout

                'Set days remaining
                strAbout = ""
                If Definitions.LicDays <> "" Then
                    strAbout = "Ημέρες που απομένουν: " & Definitions.LicDays
                Else
                    strAbout = ""
                End If
                Label8.Text = strAbout

                'Add release date
                DateBox.Text = Release.Substring(6)

                '4. Set Modules
                strModules = ""
                strModules = strModules & "Γενική σχεδίαση: " & GetFileData("k2General.vlx")
                strModules = strModules & System.Environment.NewLine
                strModules = strModules & "Ξυλότυποι: " & GetFileData("k2Formw.vlx")
                strModules = strModules & System.Environment.NewLine
                strModules = strModules & "Οπλισμοί: " & GetFileData("k2Reinf.vlx")

                ' GR Version:
                strAbout = GetFileData("KeyPoly.vlx")
                If strAbout <> "" Then
                    ' The road line appears only when KeyPoly.vlx yields data. Bit 1 of Modules
                    ' then decides between its data and "-".
                    If (intModules And 1) = 1 Then
                        strModules = strModules & System.Environment.NewLine
                        strModules = strModules & "Οδοποιία: " & strAbout
                    Else
                        strModules = strModules & System.Environment.NewLine
                        strModules = strModules & "Οδοποιία: -"
                    End If
                End If

                'Display Modules
                ModuleBox.Text = strModules

                '5. Get License data (order as shown at the User Settings)
                SerialNumberBox.Text = Definitions.CustomerSN
                CustomerBox.Text = Definitions.CustomerName
            End If
        Catch ex As Exception
            Label7.Text = ex.Message
        End Try

    End Sub

    Private Sub LogButton_Click(sender As Object, e As EventArgs) Handles LogButton.Click
        RegistryUtilities.CreateAboutFile(Me)
    End Sub
#End Region
End Class
