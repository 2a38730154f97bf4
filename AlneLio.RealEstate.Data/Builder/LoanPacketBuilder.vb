' Reloads a loan packet along with its documents through a prefetch path.
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
    Public Class LoanPacketBuilder
        ''' <summary>
        ''' The document list is emptied first so the refetch replaces it. A failure is only shown
        ''' to the user, so the packet may be left partly loaded.
        ''' </summary>
        Public Shared Sub GetLoanPacketData(ByVal Loan As LoanpacketEntity)
            ' Clear and Free entity collections
            Loan.Loandocument.Clear()

            Dim path As New PrefetchPath2(EntityType.LoanpacketEntity)
            path.Add(LoanpacketEntity.PrefetchPathLoandocument)

            Try
                Database.GetEntity(Loan, path)

            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Loan Packet Load Error")
            End Try
        End Sub
    End Class
End Namespace
