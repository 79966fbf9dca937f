Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' The reports screen: the registers, opened in ReportViewerWindow, and the monthly sales,
''' collection and patient-inflow charts of the chosen year. Reports of one bill, payment or visit
''' are opened by the Print buttons of their own screens.
''' </summary>
Public Class ReportWindow

    Private ReadOnly Reports As New Dictionary(Of String, ReportsList) From {
        {"Patient register", ReportsList.RegisterPatient},
        {"Bill register", ReportsList.RegisterBill},
        {"Doctor register", ReportsList.RegisterDoctors},
        {"Employee register", ReportsList.RegisterEmp},
        {"Items register", ReportsList.RegisterItems},
        {"Services register", ReportsList.RegisterServices},
        {"Vendor register", ReportsList.RegisterVendors},
        {"Complaints register", ReportsList.RegisterComplaints}}

    Private Sub ReportWindow_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
        ReportsListBox.ItemsSource = Reports.Keys
        ReportsListBox.SelectedIndex = 0
        YearComboBox.ItemsSource = CommonFunctions.YearList()
        YearComboBox.SelectedItem = Now.Year
    End Sub

    Private Sub ShowButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles ShowButton.Click
        If ReportsListBox.SelectedItem Is Nothing Then Exit Sub
        Dim viewer As New ReportViewerWindow
        viewer.ReportType = Reports(CStr(ReportsListBox.SelectedItem))
        viewer.Owner = Me
        viewer.ShowDialog()
    End Sub

    Private Sub YearComboBox_SelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs) Handles YearComboBox.SelectionChanged
        If YearComboBox.SelectedItem Is Nothing Then Exit Sub
        Try
            Dim year As Integer = CInt(YearComboBox.SelectedItem)
            Dim charts As New CommonDataLayer
            DrawChart(SalesChart, charts.GetSaleChartData(year))
            DrawChart(CollectionChart, charts.GetCollectionChartData(year))
            DrawChart(PatientInflowChart, charts.GetPatientInflowChartData(year))
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One bar per month that has a value, its height in proportion to the year's largest value,
    ''' the value above it and the month's name (CommonFunctions.MonthList) below.
    ''' </summary>
    Private Sub DrawChart(ByVal panel As StackPanel, ByVal data As List(Of ChartData))
        panel.Children.Clear()
        Dim months = CommonFunctions.MonthList()
        Dim top As Double = If(data.Count = 0, 0, data.Max(Function(c) c.Value))
        For Each point In data
            Dim bar As New StackPanel With {.Width = 50, .VerticalAlignment = VerticalAlignment.Bottom}
            bar.Children.Add(New TextBlock With {.Text = point.Value.ToString(), .HorizontalAlignment = HorizontalAlignment.Center, .FontSize = 10})
            bar.Children.Add(New Rectangle With {.Height = If(top = 0, 0, 100 * point.Value / top), .Fill = Brushes.SteelBlue, .Margin = New Thickness(8, 0, 8, 0)})
            bar.Children.Add(New TextBlock With {.Text = months(point.Key), .HorizontalAlignment = HorizontalAlignment.Center})
            panel.Children.Add(bar)
        Next
    End Sub

End Class
