<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSHUNTS
    Inherits AnalisisFlujoCargas.frmDatos

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim pslabel As System.Windows.Forms.Label
        Dim glabel As System.Windows.Forms.Label
        Dim blabel As System.Windows.Forms.Label
        Dim idshunlabel As System.Windows.Forms.Label
        Dim idnudolabel As System.Windows.Forms.Label
        Dim qslabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSHUNTS))
        Me.PSTextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.SHUNTSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RedelectricaDataSet = New AnalisisFlujoCargas.redelectricaDataSet
        Me.GTextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.B = New AnalisisFlujoCargas.NumericTextBox
        Me.IDSHUNTTextBox = New System.Windows.Forms.TextBox
        Me.NUDOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.QsTextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.CONEXIONCheckBox = New System.Windows.Forms.CheckBox
        Me.SHUNTSTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.SHUNTSTableAdapter
        Me.TableAdapterManager = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager
        Me.NUDOSTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.NUDOSTableAdapter
        Me.SHUNTSBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.IDNUDOTextBox = New System.Windows.Forms.TextBox
        pslabel = New System.Windows.Forms.Label
        glabel = New System.Windows.Forms.Label
        blabel = New System.Windows.Forms.Label
        idshunlabel = New System.Windows.Forms.Label
        idnudolabel = New System.Windows.Forms.Label
        qslabel = New System.Windows.Forms.Label
        CType(Me.SHUNTSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHUNTSBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SHUNTSBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(288, 239)
        Me.btnCancelar.TabIndex = 7
        '
        'btnBorrar
        '
        Me.btnBorrar.Location = New System.Drawing.Point(288, 210)
        Me.btnBorrar.TabIndex = 6
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(288, 182)
        Me.btnAceptar.TabIndex = 5
        '
        'pslabel
        '
        pslabel.AutoSize = True
        pslabel.Location = New System.Drawing.Point(16, 176)
        pslabel.Name = "PSLabel"
        pslabel.Size = New System.Drawing.Size(48, 13)
        pslabel.TabIndex = 32
        pslabel.Text = "Ps (MW)"
        '
        'glabel
        '
        glabel.AutoSize = True
        glabel.Location = New System.Drawing.Point(16, 124)
        glabel.Name = "GLabel"
        glabel.Size = New System.Drawing.Size(42, 13)
        glabel.TabIndex = 29
        glabel.Text = "G (p.u):"
        '
        'blabel
        '
        blabel.AutoSize = True
        blabel.Location = New System.Drawing.Point(16, 146)
        blabel.Name = "BLabel"
        blabel.Size = New System.Drawing.Size(41, 13)
        blabel.TabIndex = 31
        blabel.Text = "B (p.u.)"
        '
        'idshunlabel
        '
        idshunlabel.AutoSize = True
        idshunlabel.Location = New System.Drawing.Point(15, 75)
        idshunlabel.Name = "IDSHUNTLabel"
        idshunlabel.Size = New System.Drawing.Size(59, 13)
        idshunlabel.TabIndex = 24
        idshunlabel.Text = "IDSHUNT:"
        '
        'idnudolabel
        '
        idnudolabel.AutoSize = True
        idnudolabel.Location = New System.Drawing.Point(15, 101)
        idnudolabel.Name = "IDNUDOLabel"
        idnudolabel.Size = New System.Drawing.Size(53, 13)
        idnudolabel.TabIndex = 26
        idnudolabel.Text = "IDNUDO:"
        '
        'qslabel
        '
        qslabel.AutoSize = True
        qslabel.Location = New System.Drawing.Point(15, 201)
        qslabel.Name = "QsLabel"
        qslabel.Size = New System.Drawing.Size(55, 13)
        qslabel.TabIndex = 33
        qslabel.Text = "Qs (MVAr)"
        '
        'PSTextBox
        '
        Me.PSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHUNTSBindingSource, "Ps", True))
        Me.PSTextBox.Decimales = 6
        Me.PSTextBox.Enabled = False
        Me.PSTextBox.formatoDecimal = "0.0000"
        Me.PSTextBox.Location = New System.Drawing.Point(103, 173)
        Me.PSTextBox.Name = "PSTextBox"
        Me.PSTextBox.Size = New System.Drawing.Size(104, 20)
        Me.PSTextBox.TabIndex = 28
        '
        'SHUNTSBindingSource
        '
        Me.SHUNTSBindingSource.DataMember = "SHUNTS"
        Me.SHUNTSBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'RedelectricaDataSet
        '
        Me.RedelectricaDataSet.DataSetName = "redelectricaDataSet"
        Me.RedelectricaDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GTextBox
        '
        Me.GTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHUNTSBindingSource, "G", True))
        Me.GTextBox.Decimales = 6
        Me.GTextBox.formatoDecimal = "0.0000"
        Me.GTextBox.Location = New System.Drawing.Point(103, 121)
        Me.GTextBox.Name = "GTextBox"
        Me.GTextBox.Size = New System.Drawing.Size(104, 20)
        Me.GTextBox.TabIndex = 2
        '
        'B
        '
        Me.B.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHUNTSBindingSource, "B", True))
        Me.B.Decimales = 6
        Me.B.formatoDecimal = "0.0000"
        Me.B.Location = New System.Drawing.Point(103, 147)
        Me.B.Name = "B"
        Me.B.Size = New System.Drawing.Size(104, 20)
        Me.B.TabIndex = 3
        '
        'IDSHUNTTextBox
        '
        Me.IDSHUNTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHUNTSBindingSource, "IDSHUNT", True))
        Me.IDSHUNTTextBox.Location = New System.Drawing.Point(103, 72)
        Me.IDSHUNTTextBox.Name = "IDSHUNTTextBox"
        Me.IDSHUNTTextBox.Size = New System.Drawing.Size(104, 20)
        Me.IDSHUNTTextBox.TabIndex = 0
        '
        'NUDOSBindingSource
        '
        Me.NUDOSBindingSource.DataMember = "NUDOS"
        Me.NUDOSBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'QsTextBox
        '
        Me.QsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHUNTSBindingSource, "Qs", True))
        Me.QsTextBox.Decimales = 6
        Me.QsTextBox.Enabled = False
        Me.QsTextBox.formatoDecimal = "0.0000"
        Me.QsTextBox.Location = New System.Drawing.Point(103, 199)
        Me.QsTextBox.Name = "QsTextBox"
        Me.QsTextBox.Size = New System.Drawing.Size(104, 20)
        Me.QsTextBox.TabIndex = 30
        '
        'CONEXIONCheckBox
        '
        Me.CONEXIONCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SHUNTSBindingSource, "CONEXION", True))
        Me.CONEXIONCheckBox.Location = New System.Drawing.Point(238, 72)
        Me.CONEXIONCheckBox.Name = "CONEXIONCheckBox"
        Me.CONEXIONCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.CONEXIONCheckBox.TabIndex = 4
        Me.CONEXIONCheckBox.Text = "Conectada"
        '
        'SHUNTSTableAdapter
        '
        Me.SHUNTSTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.CARGASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.CARGASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESTableAdapter = Nothing
        Me.TableAdapterManager.LINEASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.LINEASTableAdapter = Nothing
        Me.TableAdapterManager.NUDOSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.NUDOSTableAdapter = Me.NUDOSTableAdapter
        Me.TableAdapterManager.PARAMETROSFCTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSTableAdapter = Me.SHUNTSTableAdapter
        Me.TableAdapterManager.TIPONUDOTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'NUDOSTableAdapter
        '
        Me.NUDOSTableAdapter.ClearBeforeFill = True
        '
        'SHUNTSBindingNavigator
        '
        Me.SHUNTSBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.SHUNTSBindingNavigator.BindingSource = Me.SHUNTSBindingSource
        Me.SHUNTSBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.SHUNTSBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.SHUNTSBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.SHUNTSBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.SHUNTSBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.SHUNTSBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.SHUNTSBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.SHUNTSBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.SHUNTSBindingNavigator.Name = "SHUNTSBindingNavigator"
        Me.SHUNTSBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.SHUNTSBindingNavigator.Size = New System.Drawing.Size(384, 25)
        Me.SHUNTSBindingNavigator.TabIndex = 35
        Me.SHUNTSBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Agregar nuevo"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(37, 22)
        Me.BindingNavigatorCountItem.Text = "de {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Eliminar"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posición actual"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Mover último"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'IDNUDOTextBox
        '
        Me.IDNUDOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHUNTSBindingSource, "IDNUDO", True))
        Me.IDNUDOTextBox.Enabled = False
        Me.IDNUDOTextBox.Location = New System.Drawing.Point(103, 95)
        Me.IDNUDOTextBox.Name = "IDNUDOTextBox"
        Me.IDNUDOTextBox.Size = New System.Drawing.Size(104, 20)
        Me.IDNUDOTextBox.TabIndex = 1
        '
        'frmSHUNTS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 273)
        Me.Controls.Add(Me.IDNUDOTextBox)
        Me.Controls.Add(Me.SHUNTSBindingNavigator)
        Me.Controls.Add(pslabel)
        Me.Controls.Add(Me.PSTextBox)
        Me.Controls.Add(glabel)
        Me.Controls.Add(Me.GTextBox)
        Me.Controls.Add(Me.B)
        Me.Controls.Add(blabel)
        Me.Controls.Add(idshunlabel)
        Me.Controls.Add(Me.IDSHUNTTextBox)
        Me.Controls.Add(idnudolabel)
        Me.Controls.Add(qslabel)
        Me.Controls.Add(Me.QsTextBox)
        Me.Controls.Add(Me.CONEXIONCheckBox)
        Me.Name = "frmSHUNTS"
        Me.Text = "SHUNTS"
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.btnBorrar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.CONEXIONCheckBox, 0)
        Me.Controls.SetChildIndex(Me.QsTextBox, 0)
        Me.Controls.SetChildIndex(qslabel, 0)
        Me.Controls.SetChildIndex(idnudolabel, 0)
        Me.Controls.SetChildIndex(Me.IDSHUNTTextBox, 0)
        Me.Controls.SetChildIndex(idshunlabel, 0)
        Me.Controls.SetChildIndex(blabel, 0)
        Me.Controls.SetChildIndex(Me.B, 0)
        Me.Controls.SetChildIndex(Me.GTextBox, 0)
        Me.Controls.SetChildIndex(glabel, 0)
        Me.Controls.SetChildIndex(Me.PSTextBox, 0)
        Me.Controls.SetChildIndex(pslabel, 0)
        Me.Controls.SetChildIndex(Me.SHUNTSBindingNavigator, 0)
        Me.Controls.SetChildIndex(Me.IDNUDOTextBox, 0)
        CType(Me.SHUNTSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHUNTSBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SHUNTSBindingNavigator.ResumeLayout(False)
        Me.SHUNTSBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PSTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents GTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents B As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents IDSHUNTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QsTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents CONEXIONCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RedelectricaDataSet As AnalisisFlujoCargas.redelectricaDataSet
    Friend WithEvents SHUNTSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SHUNTSTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.SHUNTSTableAdapter
    Friend WithEvents TableAdapterManager As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager
    Friend WithEvents SHUNTSBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NUDOSTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.NUDOSTableAdapter
    Friend WithEvents NUDOSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents IDNUDOTextBox As System.Windows.Forms.TextBox
End Class
