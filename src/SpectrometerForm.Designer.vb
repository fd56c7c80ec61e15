<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpectrometerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SpectrometerForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SpectrometerGraph1 = New RadiantCommon.SpectrometerGraph()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(450, 246)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'SpectrometerGraph1
        '
        Me.SpectrometerGraph1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SpectrometerGraph1.DisplayNegative = False
        Me.SpectrometerGraph1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpectrometerGraph1.Location = New System.Drawing.Point(0, 0)
        Me.SpectrometerGraph1.Measurement = Nothing
        Me.SpectrometerGraph1.MeasurementList = CType(resources.GetObject("SpectrometerGraph1.MeasurementList"), System.Collections.Generic.List(Of RadiantCommon.SpectrometerMeasurement))
        Me.SpectrometerGraph1.Name = "SpectrometerGraph1"
        Me.SpectrometerGraph1.ShowIntensityAsDefault = True
        Me.SpectrometerGraph1.ShowLuminaceValue = True
        Me.SpectrometerGraph1.Size = New System.Drawing.Size(922, 481)
        Me.SpectrometerGraph1.TabIndex = 1
        '
        'SpectrometerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 481)
        Me.Controls.Add(Me.SpectrometerGraph1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "SpectrometerForm"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SpectrometerGraph1 As RadiantCommon.SpectrometerGraph
End Class
