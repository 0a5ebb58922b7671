<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class positions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstCities = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "City: Latitude (N), Longitude ((+) East, (-) West)"
        '
        'lstCities
        '
        Me.lstCities.Items.AddRange(New Object() {"Warsaw: 52.2297, 21.0122", "London: 51.5074, -0.1278", _
            "Reykjavik: 64.1466, -21.9426", "New York: 40.7128, -74.006", "Mexico City: 19.4326, -99.1332", _
            "Cairo: 30.0444, 31.2357", "Tokyo: 35.6762, 139.6503", "Singapore: 1.3521, 103.8198"})
        Me.lstCities.Location = New System.Drawing.Point(12, 31)
        Me.lstCities.Name = "lstCities"
        Me.lstCities.Size = New System.Drawing.Size(300, 121)
        Me.lstCities.TabIndex = 1
        '
        'positions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 164)
        Me.Controls.Add(Me.lstCities)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "positions"
        Me.Text = "City Positions"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstCities As System.Windows.Forms.ListBox

End Class
