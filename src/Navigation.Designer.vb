Partial Class Navigation
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents cmdNavigationAbbrechen As System.Windows.Forms.Button
    Friend WithEvents cmdNavigationWeiter As System.Windows.Forms.Button
    Friend WithEvents cmdNavigationZurueck As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Navigation))
        Me.cmdNavigationAbbrechen = New System.Windows.Forms.Button
        Me.cmdNavigationWeiter = New System.Windows.Forms.Button
        Me.cmdNavigationZurueck = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdNavigationAbbrechen
        '
        Me.cmdNavigationAbbrechen.AccessibleDescription = Nothing
        Me.cmdNavigationAbbrechen.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdNavigationAbbrechen, "cmdNavigationAbbrechen")
        Me.cmdNavigationAbbrechen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNavigationAbbrechen.BackgroundImage = Nothing
        Me.cmdNavigationAbbrechen.Name = "cmdNavigationAbbrechen"
        Me.cmdNavigationAbbrechen.UseVisualStyleBackColor = False
        '
        'cmdNavigationWeiter
        '
        Me.cmdNavigationWeiter.AccessibleDescription = Nothing
        Me.cmdNavigationWeiter.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdNavigationWeiter, "cmdNavigationWeiter")
        Me.cmdNavigationWeiter.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNavigationWeiter.BackgroundImage = Nothing
        Me.cmdNavigationWeiter.Name = "cmdNavigationWeiter"
        Me.cmdNavigationWeiter.UseVisualStyleBackColor = False
        '
        'cmdNavigationZurueck
        '
        Me.cmdNavigationZurueck.AccessibleDescription = Nothing
        Me.cmdNavigationZurueck.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdNavigationZurueck, "cmdNavigationZurueck")
        Me.cmdNavigationZurueck.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNavigationZurueck.BackgroundImage = Nothing
        Me.cmdNavigationZurueck.Name = "cmdNavigationZurueck"
        Me.cmdNavigationZurueck.UseVisualStyleBackColor = False
        '
        'Navigation
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.cmdNavigationAbbrechen)
        Me.Controls.Add(Me.cmdNavigationWeiter)
        Me.Controls.Add(Me.cmdNavigationZurueck)
        Me.Font = Nothing
        Me.Name = "Navigation"
        Me.ResumeLayout(False)

    End Sub

End Class
