Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Public Class ApplicationSetting
    ''' <summary>
    ''' Background worker whose DoWork calls the account service. It reads CustomerEmail and
    ''' CurrentModuleType and writes XML, Activation and ActivationSuccess, so those fields must be
    ''' set before RunWorkerAsync is called.
    ''' </summary>
    Private WithEvents  GetCustomer As New System.ComponentModel.BackgroundWorker
    Dim Customer As New AlneLio.Company.EntityClasses.CustomerEntity
    Dim CustomerEmail As String
    Dim XML As String

    ''' <summary>
    ''' Activation record for the current module, loaded by CheckActivationStatus.
    ''' OpenActivationDialog and the worker both change and save it, so CheckActivationStatus must
    ''' run first.
    ''' </summary>
    Dim Activation As ActivationEntity
    Dim CurrentModuleType As AlneLio.Company.EntityClasses.ModuleEntity.ModuleTypes
    Dim ActivationSuccess As Boolean = False

    ''' <summary>
    ''' Its Encrypt and Decrypt wrap every Activation field that is stored or compared here.
    ''' </summary>
    Dim crypt As New Encrypt
    Dim Progress As New dlgProgress

    Public shared Function StartPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' Shows the activation dialog and returns True when the module may be used. OK tries online
    ''' activation by email, Ignore spends one trial use, and Cancel refuses.
    ''' </summary>
    Private Function OpenActivationDialog() As Boolean

        Dim Dialog As New dlgActivation
        With Dialog
            Select Case .ShowDialog
                Case DialogResult.OK
                    ' An empty email skips the service call and returns False.
                    If .txtEmail.Text = "" Then
                        Return False
                    End If
                    CustomerEmail = .txtEmail.Text
                    ' The worker fills ActivationSuccess, and RunWorkerCompleted closes the
                    ' progress dialog. The value returned is whatever ActivationSuccess holds once
                    ' StartProgress returns.
                    GetCustomer.RunWorkerAsync()
                    Progress.ProgressText = "Please wait while we activate your software."
                    Progress.StartProgress()
                    Return ActivationSuccess
                Case DialogResult.Ignore
                    ' process trial
                    Dim TrialCount As Integer = 22
                    ' An empty decrypted trial value means no count has been stored yet, so the
                    ' count starts at 22.
                    If crypt.Decrypt(Activation.ActivationTrialPeriod) <> "" Then
                        TrialCount = Convert.ToInt32(crypt.Decrypt(Activation.ActivationTrialPeriod))
                    End If
                    ' A count of zero ends the trial without saving. For example, a stored 5
                    ' passes, is shown as 4 remaining and is saved back encrypted as 4.
                    If TrialCount = 0 Then
                        XtraMessageBox.Show("Sorry but your trial period is over", "Trial Ended", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Return False
                    End If
                    TrialCount = TrialCount - 1
                    XtraMessageBox.Show("You have can use this software " & TrialCount.ToString & " more times before your Trial ends", "Trial Period", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                    Activation.ActivationTrialPeriod = crypt.Encrypt(TrialCount.ToString)

                    ' This save also stores any Trial type that CheckActivationStatus set in
                    ' memory.
                    Database.SaveEntity(Activation)
                    Return True
                Case DialogResult.Cancel
                    Return False
            End Select
            ' Reached only when the dialog result is not OK, Ignore or Cancel; the function then
            ' returns the default False.
            .Dispose()
        End With

    End Function

    ''' <summary>
    ''' Decides from the decrypted ActivationType whether the given module may run. Monthly checks
    ''' the stored due date, Paid passes, and any other type is treated as a trial that opens the
    ''' dialog while no email is stored.
    ''' </summary>
    Public Function CheckActivationStatus(ByVal value As AlneLio.Company.EntityClasses.ModuleEntity.ModuleTypes) As Boolean
        CurrentModuleType = value

        'Check if this module has been activated
        Activation = Builder.CommonBuilder.GetActivationModule(AlneLio.Company.EntityClasses.ModuleEntity.GetModuleName(CurrentModuleType))
        ' An unsaved lookup result is replaced by a new entity built from the module name, so its
        ' fields start empty.
        If Activation.IsNew Then
            Activation = new ActivationEntity(AlneLio.Company.EntityClasses.ModuleEntity.GetModuleName(CurrentModuleType))
        End If

        Dim Type As String = crypt.Decrypt(Activation.ActivationType)
        Select Case Type
            Case "Monthly"
                'If Today is greater than payment date request new payment
                Dim Payment As Date = Convert.ToDateTime(crypt.Decrypt(Activation.ActivationEmail))
                ' For example, a due date of the 10th passes on the 10th and asks for payment from
                ' the 11th.
                If Date.Today > Payment Then
                    XtraMessageBox.Show("Your next monthly payment is due.  If you already made your payment please activate using the email address you used to purchase.", "Monthly Payment Due", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return OpenActivationDialog()
                Else
                    Return True
                End If
            Case "Paid"
                 Return True
            Case Else
                Dim Email As String = crypt.Decrypt(Activation.ActivationEmail)
                ' An empty type is marked Trial in memory only; it is stored when the trial path
                ' saves the entity.
                If Type = "" Then
                    Activation.ActivationType = crypt.Encrypt("Trial")
                End If

                If Email = "" Then
                    Return OpenActivationDialog()
                Else
                    Return True
                End If

         End Select

    End Function

    Private Sub StopProgress()
        Progress.Close()
    End Sub

    Private Sub UpdateProgress(ByVal Message As String)
        Progress.ProgressText = Message
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It fetches the customer as XML, finds the module matching the
    ''' current type, updates Activation and the install counter, then posts the customer back to
    ''' the service.
    ''' </summary>
    Private Sub GetCustomer_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles GetCustomer.DoWork
    
        Dim Service As New BelnoZo.TigerAccountService.TigerAccountService
        Try
            XML = Service.ActivateCustomer(CustomerEmail)
            ' An empty reply means the service has no customer for that email.
            If XML = "" Then
                XtraMessageBox.Show("Email not found", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ActivationSuccess = False
                Exit Sub
            End If
            Customer.ReadXml(XML)

            For Each Item As AlneLio.Company.EntityClasses.ModuleEntity In Customer.Module
                    ' Modules are matched here by GetActivationModule, while CheckActivationStatus
                    ' looks them up by GetModuleName.
                    If Item.ModuleName = AlneLio.Company.EntityClasses.ModuleEntity.GetActivationModule(CurrentModuleType) Then
                        Select Case Item.PurchaseType
                            Case "Paid"
                                ' Zero remaining installs blocks activation. Otherwise one install
                                ' is used, for example 3 becomes 2, and that count goes back in
                                ' the saved XML.
                                If Item.InstallAmount = 0 Then
                                    XtraMessageBox.Show("Install Amount Error.  Please contact Support@vendor.example", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    ActivationSuccess = False
                                    Exit Sub
                                End If
                                Activation.ActivationType = crypt.Encrypt("Paid")
                                Activation.ActivationEmail = Crypt.Encrypt(CustomerEmail)
                                Item.InstallAmount -= 1
                            Case "Monthly"
                                If Item.InstallAmount = 0 Then
                                    XtraMessageBox.Show("Install Amount Error.  Please contact Support@vendor.example", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    ActivationSuccess = False
                                    Exit Sub
                                End If
                                Activation.ActivationType = crypt.Encrypt("Monthly")
                                ' Stores the date one month after the account's NextPayment;
                                ' CheckActivationStatus later compares today against it.
                                Activation.ActivationEmail = crypt.Encrypt(Convert.ToString(DateAdd(DateInterval.Month, 1, Item.NextPayment)))
                                Item.InstallAmount -= 1
                            Case Else
                                XtraMessageBox.Show("Account Error. Please Contact Customer Support", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                ActivationSuccess = False
                                Exit Sub
                        End Select
                        Activation.ActivationModule = Crypt.Encrypt(AlneLio.Company.EntityClasses.ModuleEntity.GetActivationModule(CurrentModuleType))
                        Item.LastInstallDate = DateTime.Now
                        ' The local record is saved before the service update, so it stays written
                        ' even if SaveCustomer returns False.
                        Database.SaveEntity(Activation)


                        '***************Save the XML Data
                        XML = ""
                        ' Serializes the changed customer again, including the lowered
                        ' InstallAmount and LastInstallDate, as XML for the service.
                        Customer.WriteXml(XmlFormatAspect.Compact, XML)
                        'Udpate Customer to Prevent Serial Number Sharing and to Increment Install Counter
                        If Service.SaveCustomer(XML) Then
                            XtraMessageBox.Show("Software Activated Successfully", "Activation Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ActivationSuccess = True
                            Exit Sub
                        Else
                            XtraMessageBox.Show("Activation error on vendor.example", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ActivationSuccess = False
                            Exit Sub
                        End If
                    End If
            Next
            ' Reached only when no module in the reply matched the current module type, since
            ' every matched path exits the sub.
            If Not ActivationSuccess Then
                XtraMessageBox.Show("Activation error on vendor.example", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' Any exception from the service or the XML handling ends as a failed activation.
            XtraMessageBox.Show("Activation error on vendor.example", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ActivationSuccess = False
        End Try

    End Sub

    Private Sub GetCustomer_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles GetCustomer.ProgressChanged

    End Sub

    ''' <summary>
    ''' Runs after DoWork on every path, so the progress dialog closes whether activation succeeded
    ''' or not.
    ''' </summary>
    Private Sub GetCustomer_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles GetCustomer.RunWorkerCompleted
        StopProgress()
    End Sub
End Class
