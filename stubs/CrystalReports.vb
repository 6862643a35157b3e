' Stand-in for Crystal Reports (CrystalDecisions), which can't be had here: a report document that
' holds the data set bound to it, and a viewer control that shows the report's name and the rows
' of each bound table in a grid. There is no layout engine: the reports' layouts are not drawn.

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Private mds As DataSet

        ' The report's name, as the viewer shows it: its class name.
        Public ReadOnly Property Name() As String
            Get
                Return Me.GetType.Name
            End Get
        End Property

        ' The data set last bound to the report.
        Public ReadOnly Property DataSource() As DataSet
            Get
                Return mds
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            mds = dataSet
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private mReportSource As Object
        Private lblName As New System.Windows.Forms.Label
        Private tabTables As New System.Windows.Forms.TabControl

        Public Sub New()
            lblName.Dock = DockStyle.Top
            lblName.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
            tabTables.Dock = DockStyle.Fill
            Me.Controls.AddRange(New System.Windows.Forms.Control() {tabTables, lblName})
        End Sub

        Public Property ActiveViewIndex As Integer

        ' The report shown: its name above, then one page per table bound to it.
        Public Property ReportSource() As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal value As Object)
                mReportSource = value
                lblName.Text = ""
                tabTables.TabPages.Clear()
                Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If rpt Is Nothing Then Exit Property
                lblName.Text = rpt.Name
                If rpt.DataSource Is Nothing Then Exit Property
                For Each dt As DataTable In rpt.DataSource.Tables
                    Dim grd As New System.Windows.Forms.DataGridView
                    grd.Dock = DockStyle.Fill
                    grd.ReadOnly = True
                    grd.AllowUserToAddRows = False
                    grd.DataSource = dt
                    Dim pg As New System.Windows.Forms.TabPage(dt.TableName & " (" & dt.Rows.Count & ")")
                    pg.Controls.Add(grd)
                    tabTables.TabPages.Add(pg)
                Next
            End Set
        End Property
    End Class

End Namespace
