<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCargas
    Inherits frmDatos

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
        Me.components = New System.ComponentModel.Container()
        Dim IDCARGALabel As System.Windows.Forms.Label
        Dim IDNUDOLabel As System.Windows.Forms.Label
        Dim PCARGALabel As System.Windows.Forms.Label
        Dim QCARGALabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCargas))
        Me.IDNUDOTextBox = New System.Windows.Forms.TextBox()
        Me.CARGASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RedelectricaDataSet = New AnalisisFlujoCargas.redelectricaDataSet()
        Me.IDCARGATextBox = New System.Windows.Forms.TextBox()
        Me.QCARGATextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.CONEXIONCheckBox = New System.Windows.Forms.CheckBox()
        Me.CARGASTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.CARGASTableAdapter()
        Me.TableAdapterManager = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager()
        Me.CARGASBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PCARGATextBox1 = New AnalisisFlujoCargas.NumericTextBox()
        IDCARGALabel = New System.Windows.Forms.Label()
        IDNUDOLabel = New System.Windows.Forms.Label()
        PCARGALabel = New System.Windows.Forms.Label()
        QCARGALabel = New System.Windows.Forms.Label()
        CType(Me.CARGASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARGASBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CARGASBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(306, 181)
        Me.btnCancelar.TabIndex = 7
        '
        'btnBorrar
        '
        Me.btnBorrar.Location = New System.Drawing.Point(306, 152)
        Me.btnBorrar.TabIndex = 6
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(306, 124)
        Me.btnAceptar.TabIndex = 5
        '
        'IDCARGALabel
        '
        IDCARGALabel.AutoSize = True
        IDCARGALabel.Location = New System.Drawing.Point(22, 61)
        IDCARGALabel.Name = "IDCARGALabel"
        IDCARGALabel.Size = New System.Drawing.Size(58, 13)
        IDCARGALabel.TabIndex = 38
        IDCARGALabel.Text = "IDCARGA:"
        '
        'IDNUDOLabel
        '
        IDNUDOLabel.AutoSize = True
        IDNUDOLabel.Location = New System.Drawing.Point(22, 87)
        IDNUDOLabel.Name = "IDNUDOLabel"
        IDNUDOLabel.Size = New System.Drawing.Size(53, 13)
        IDNUDOLabel.TabIndex = 39
        IDNUDOLabel.Text = "IDNUDO:"
        '
        'PCARGALabel
        '
        PCARGALabel.AutoSize = True
        PCARGALabel.Location = New System.Drawing.Point(22, 138)
        PCARGALabel.Name = "PCARGALabel"
        PCARGALabel.Size = New System.Drawing.Size(43, 13)
        PCARGALabel.TabIndex = 40
        PCARGALabel.Text = "P (MW)"
        '
        'QCARGALabel
        '
        QCARGALabel.AutoSize = True
        QCARGALabel.Location = New System.Drawing.Point(22, 164)
        QCARGALabel.Name = "QCARGALabel"
        QCARGALabel.Size = New System.Drawing.Size(50, 13)
        QCARGALabel.TabIndex = 41
        QCARGALabel.Text = "Q (MVAr)"
        '
        'IDNUDOTextBox
        '
        Me.IDNUDOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CARGASBindingSource, "IDNUDO", True))
        Me.IDNUDOTextBox.Location = New System.Drawing.Point(117, 84)
        Me.IDNUDOTextBox.Name = "IDNUDOTextBox"
        Me.IDNUDOTextBox.Size = New System.Drawing.Size(119, 20)
        Me.IDNUDOTextBox.TabIndex = 1
        '
        'CARGASBindingSource
        '
        Me.CARGASBindingSource.DataMember = "CARGAS"
        Me.CARGASBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'RedelectricaDataSet
        '
        Me.RedelectricaDataSet.DataSetName = "redelectricaDataSet"
        Me.RedelectricaDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IDCARGATextBox
        '
        Me.IDCARGATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CARGASBindingSource, "IDCARGA", True))
        Me.IDCARGATextBox.Location = New System.Drawing.Point(117, 58)
        Me.IDCARGATextBox.Name = "IDCARGATextBox"
        Me.IDCARGATextBox.Size = New System.Drawing.Size(119, 20)
        Me.IDCARGATextBox.TabIndex = 0
        '
        'QCARGATextBox
        '
        Me.QCARGATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CARGASBindingSource, "QCARGA", True))
        Me.QCARGATextBox.Decimales = 6
        Me.QCARGATextBox.formatoDecimal = "0.0000"
        Me.QCARGATextBox.Location = New System.Drawing.Point(117, 164)
        Me.QCARGATextBox.Name = "QCARGATextBox"
        Me.QCARGATextBox.Size = New System.Drawing.Size(67, 20)
        Me.QCARGATextBox.TabIndex = 3
        '
        'CONEXIONCheckBox
        '
        Me.CONEXIONCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CARGASBindingSource, "CONEXION", True))
        Me.CONEXIONCheckBox.Location = New System.Drawing.Point(276, 56)
        Me.CONEXIONCheckBox.Name = "CONEXIONCheckBox"
        Me.CONEXIONCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.CONEXIONCheckBox.TabIndex = 4
        Me.CONEXIONCheckBox.Text = "Conectada"
        '
        'CARGASTableAdapter
        '
        Me.CARGASTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.CARGASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.CARGASTableAdapter = Me.CARGASTableAdapter
        Me.TableAdapterManager.GENERADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESTableAdapter = Nothing
        Me.TableAdapterManager.LINEASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.LINEASTableAdapter = Nothing
        Me.TableAdapterManager.NUDOSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.NUDOSTableAdapter = Nothing
        Me.TableAdapterManager.PARAMETROSFCTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'CARGASBindingNavigator
        '
        Me.CARGASBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.CARGASBindingNavigator.BindingSource = Me.CARGASBindingSource
        Me.CARGASBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.CARGASBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.CARGASBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.CARGASBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.CARGASBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.CARGASBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.CARGASBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.CARGASBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.CARGASBindingNavigator.Name = "CARGASBindingNavigator"
        Me.CARGASBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.CARGASBindingNavigator.Size = New System.Drawing.Size(402, 25)
        Me.CARGASBindingNavigator.TabIndex = 43
        Me.CARGASBindingNavigator.Text = "BindingNavigator1"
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
        'PCARGATextBox1
        '
        Me.PCARGATextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CARGASBindingSource, "PCARGA", True))
        Me.PCARGATextBox1.Location = New System.Drawing.Point(117, 135)
        Me.PCARGATextBox1.Name = "PCARGATextBox1"
        Me.PCARGATextBox1.Size = New System.Drawing.Size(67, 20)
        Me.PCARGATextBox1.TabIndex = 2
        '
        'FrmCargas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 215)
        Me.Controls.Add(Me.PCARGATextBox1)
        Me.Controls.Add(Me.CARGASBindingNavigator)
        Me.Controls.Add(Me.CONEXIONCheckBox)
        Me.Controls.Add(Me.IDNUDOTextBox)
        Me.Controls.Add(IDCARGALabel)
        Me.Controls.Add(Me.IDCARGATextBox)
        Me.Controls.Add(IDNUDOLabel)
        Me.Controls.Add(PCARGALabel)
        Me.Controls.Add(QCARGALabel)
        Me.Controls.Add(Me.QCARGATextBox)
        Me.Name = "FrmCargas"
        Me.Text = "CARGAS"
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.btnBorrar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.QCARGATextBox, 0)
        Me.Controls.SetChildIndex(QCARGALabel, 0)
        Me.Controls.SetChildIndex(PCARGALabel, 0)
        Me.Controls.SetChildIndex(IDNUDOLabel, 0)
        Me.Controls.SetChildIndex(Me.IDCARGATextBox, 0)
        Me.Controls.SetChildIndex(IDCARGALabel, 0)
        Me.Controls.SetChildIndex(Me.IDNUDOTextBox, 0)
        Me.Controls.SetChildIndex(Me.CONEXIONCheckBox, 0)
        Me.Controls.SetChildIndex(Me.CARGASBindingNavigator, 0)
        Me.Controls.SetChildIndex(Me.PCARGATextBox1, 0)
        CType(Me.CARGASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARGASBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CARGASBindingNavigator.ResumeLayout(False)
        Me.CARGASBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IDNUDOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IDCARGATextBox As System.Windows.Forms.TextBox
    Friend WithEvents QCARGATextBox As NumericTextBox
    Friend WithEvents CONEXIONCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RedelectricaDataSet As AnalisisFlujoCargas.redelectricaDataSet
    Friend WithEvents CARGASBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CARGASTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.CARGASTableAdapter
    Friend WithEvents TableAdapterManager As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager
    Friend WithEvents CARGASBindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents PCARGATextBox1 As System.Windows.Forms.TextBox

End Class
