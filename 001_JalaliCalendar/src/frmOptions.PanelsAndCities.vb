' Shows or hides one options page and fills the city list from a comma-delimited data file.
' SetPanelVisibility maps a "section|subsection" label to a parent panel plus one group box and
' sets both to the same visibility. LoadCities reads each record into the Cities collection, keyed
' by city name, and adds the same name to cmbCities, so both hold the names in file order.
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "Members"

#End Region

    'Sub for Set Panel Visibility
    Private Sub SetPanelVisibility(ByVal panelName As String, ByVal visible As Boolean)

        ' Labels must match exactly, and unmatched labels change nothing; because the parent panel
        ' is set too, hiding any subsection also hides its shared panel.
        Select Case panelName
            ' An empty label and the bare section name both open the Hijri adjustment group, so
            ' each section has a default group.
            Case Is = "عمومی", "عمومی|تنظیم تاریخ قمری", ""
                Me.panelGeneral.Visible = visible
                Me.grpAdjustHijri.Visible = visible
            Case Is = "عمومی|آیکون System Tray"
                Me.panelGeneral.Visible = visible
                Me.grpSystemTray.Visible = visible
            Case Is = "تقویم رومیزی"
                Me.panelDeskCal.Visible = visible
                Me.grpDeskCalGeneral.Visible = visible
            Case Is = "اوقات شرعی", "اوقات شرعی|محاسبات"
                Me.panelOughat.Visible = visible
                Me.grpOughatGeneral.Visible = visible
            Case Is = "اوقات شرعی|مدیریت شهرها"
                Me.panelOughat.Visible = visible
                Me.grpOughatManageCities.Visible = visible
            Case Is = "تقویم ماهانه", "تقویم ماهانه|روزهای تقویم"
                Me.panelMonthCal.Visible = visible
                Me.grpMonthCalDays.Visible = visible
            Case Is = "تقویم ماهانه|جزئیات روز و ماه"
                Me.panelMonthCal.Visible = visible
                Me.grpMonthCalDetails.Visible = visible
            Case Is = "محتویات", "محتویات|محافظ صفحه نمایش"
                Me.panelContent.Visible = visible
                Me.grpContentScreenSaver.Visible = visible
            Case Is = "محتویات|صداها"
                Me.panelContent.Visible = visible
                Me.grpContentSounds.Visible = visible
            Case Is = "محتویات|ذخیره پشتیبان"
                Me.panelContent.Visible = visible
                Me.grpContentSaveBackup.Visible = visible
            Case Is = "محتویات|بارگذاری پشتیبان"
                Me.panelContent.Visible = visible
                Me.grpContentLoadBackup.Visible = visible
        End Select

    End Sub

    'Sub for Load Cities
    Private Sub LoadCities()

        Dim cityCoordinate As Coordinate
        Dim fields As String()

        'Open Data File
        Dim filename As String = Functions.GetMeCitiesDataFile()
        ' The Using block closes the data file even if parsing stops early.
        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename)

            'Define Parser Fields type
            parser.TextFieldType = FileIO.FieldType.Delimited
            ' Each record is expected as name, X, Y in fields 0, 1 and 2.
            parser.SetDelimiters(",")

            'Parse Data
            While Not parser.EndOfData
                ' A malformed line raises MalformedLineException, which is swallowed so parsing
                ' continues with the next line.
                Try
                    fields = parser.ReadFields
                    'Add City to Collection 
                    If Not Cities.Contains(Trim(fields(0))) Then
                        ' Names are trimmed before the check, so " Tehran" and "Tehran" count as
                        ' one city and only the first is kept.
                        cityCoordinate.City = Trim(fields(0))
                        cityCoordinate.X = fields(1).Trim
                        cityCoordinate.Y = fields(2).Trim
                        ' The city name is the collection key, which lets the Contains check above
                        ' find duplicates.
                        Me.Cities.Add(cityCoordinate, cityCoordinate.City)
                        'Add City to CmbBox
                        Me.cmbCities.Items.Add(cityCoordinate.City)
                    End If
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                End Try
            End While
        End Using
    End Sub

End Class
