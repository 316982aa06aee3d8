Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.SqlDataLayer

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' The in-patient parameter settings of a hospital and the lists the page offers for them.
    ''' </summary>
    Public Class ParameterSettingsBLL
        Dim _dal As New ParameterSettingsDAL

        Public Function RetrieveparamData(ByVal hoCode As String) As DataTable
            Return _dal.RetrieveparamData(hoCode)
        End Function

        Public Function RetrieveHospital(ByVal hoCode As String) As DataTable
            Return _dal.RetrieveHospital(hoCode)
        End Function

        Public Function RetrieveProcategory() As DataTable
            Return _dal.RetrieveProcategory()
        End Function

        Public Function RetrieveAutovisitype() As DataTable
            Return _dal.RetrieveAutovisitype()
        End Function

        Public Function RetrieveOutlet() As DataTable
            Return _dal.RetrieveOutlet()
        End Function

        Public Function RetrieveScheme() As DataTable
            Return _dal.RetrieveScheme()
        End Function

        Public Function RetrieveSalutation() As DataTable
            Return _dal.RetrieveSalutation()
        End Function

        ''' <summary>
        ''' Stores the DTO for dto.MH_CODE. False when the hospital has no rows to update or the
        ''' database refuses the values; a database error is written to the error log.
        ''' </summary>
        Public Function SaveData(ByVal dto As ParameterSettingsDto) As Boolean
            Try
                Return _dal.SaveData(dto)
            Catch ex As Exception
                Dim appSettingsObj As New AppSettings
                appSettingsObj.SaveTextToFile("ParameterSettingsBLL.vb; Method Name : SaveData, Exception Name: " & ex.Message & " Exception Source : " & ex.Source, Nothing, "", "")
                Return False
            End Try
        End Function
    End Class

End Namespace
