<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmParametros
    Inherits AnalisisFlujoCargas.FormPlus

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.RedelectricaDataSet = New AnalisisFlujoCargas.redelectricaDataSet
        Me.PARAMETROSFCBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PARAMETROSFCTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.PARAMETROSFCTableAdapter
        Me.TOLERANCIALabel = New System.Windows.Forms.Label
        Me.TOLERANCIATextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.MAXITERACIONESLabel = New System.Windows.Forms.Label
        Me.MAXITERACIONESTextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.SBASELabel = New System.Windows.Forms.Label
        Me.SBASETextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.USEMATLABCheckBox = New System.Windows.Forms.CheckBox
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PARAMETROSFCBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RedelectricaDataSet
        '
        Me.RedelectricaDataSet.DataSetName = "redelectricaDataSet"
        '
        'PARAMETROSFCBindingSource
        '
        Me.PARAMETROSFCBindingSource.DataMember = "PARAMETROSFC"
        Me.PARAMETROSFCBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'TOLERANCIALabel
        '
        Me.TOLERANCIALabel.AutoSize = True
        Me.TOLERANCIALabel.Location = New System.Drawing.Point(12, 15)
        Me.TOLERANCIALabel.Text = "Tolerancia (MW, MVAr):"
        '
        'TOLERANCIATextBox
        '
        Me.TOLERANCIATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PARAMETROSFCBindingSource, "TOLERANCIA", True))
        Me.TOLERANCIATextBox.Location = New System.Drawing.Point(160, 12)
        Me.TOLERANCIATextBox.Name = "TOLERANCIATextBox"
        Me.TOLERANCIATextBox.Size = New System.Drawing.Size(100, 20)
        Me.TOLERANCIATextBox.TabIndex = 0
        '
        'MAXITERACIONESLabel
        '
        Me.MAXITERACIONESLabel.AutoSize = True
        Me.MAXITERACIONESLabel.Location = New System.Drawing.Point(12, 41)
        Me.MAXITERACIONESLabel.Text = "Máximo de iteraciones:"
        '
        'MAXITERACIONESTextBox
        '
        Me.MAXITERACIONESTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PARAMETROSFCBindingSource, "MAXITERACIONES", True))
        Me.MAXITERACIONESTextBox.Location = New System.Drawing.Point(160, 38)
        Me.MAXITERACIONESTextBox.Name = "MAXITERACIONESTextBox"
        Me.MAXITERACIONESTextBox.Size = New System.Drawing.Size(100, 20)
        Me.MAXITERACIONESTextBox.TabIndex = 1
        '
        'SBASELabel
        '
        Me.SBASELabel.AutoSize = True
        Me.SBASELabel.Location = New System.Drawing.Point(12, 67)
        Me.SBASELabel.Text = "S base (MVA):"
        '
        'SBASETextBox
        '
        Me.SBASETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PARAMETROSFCBindingSource, "SBASE", True))
        Me.SBASETextBox.Location = New System.Drawing.Point(160, 64)
        Me.SBASETextBox.Name = "SBASETextBox"
        Me.SBASETextBox.Size = New System.Drawing.Size(100, 20)
        Me.SBASETextBox.TabIndex = 2
        '
        'USEMATLABCheckBox
        '
        Me.USEMATLABCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PARAMETROSFCBindingSource, "USEMATLAB", True))
        Me.USEMATLABCheckBox.Location = New System.Drawing.Point(15, 92)
        Me.USEMATLABCheckBox.Name = "USEMATLABCheckBox"
        Me.USEMATLABCheckBox.Size = New System.Drawing.Size(245, 24)
        Me.USEMATLABCheckBox.TabIndex = 3
        Me.USEMATLABCheckBox.Text = "Resolver con MATLAB"
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(104, 126)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(75, 23)
        Me.btnAceptar.TabIndex = 4
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.CausesValidation = False
        Me.btnCancelar.Location = New System.Drawing.Point(185, 126)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "Cancelar"
        '
        'FrmParametros
        '
        Me.ClientSize = New System.Drawing.Size(274, 161)
        Me.Controls.Add(Me.TOLERANCIALabel)
        Me.Controls.Add(Me.TOLERANCIATextBox)
        Me.Controls.Add(Me.MAXITERACIONESLabel)
        Me.Controls.Add(Me.MAXITERACIONESTextBox)
        Me.Controls.Add(Me.SBASELabel)
        Me.Controls.Add(Me.SBASETextBox)
        Me.Controls.Add(Me.USEMATLABCheckBox)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmParametros"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parámetros del flujo de cargas"
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PARAMETROSFCBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RedelectricaDataSet As AnalisisFlujoCargas.redelectricaDataSet
    Friend WithEvents PARAMETROSFCBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PARAMETROSFCTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.PARAMETROSFCTableAdapter
    Friend WithEvents TOLERANCIALabel As System.Windows.Forms.Label
    Friend WithEvents TOLERANCIATextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents MAXITERACIONESLabel As System.Windows.Forms.Label
    Friend WithEvents MAXITERACIONESTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents SBASELabel As System.Windows.Forms.Label
    Friend WithEvents SBASETextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents USEMATLABCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
