Option Explicit On

Imports System

Module Definitions
    ' Licence data of the current user, filled by Key_GetLicData or GetCustomerData
    Public CustomerName As String = ""
    Public CustomerSN As String = ""
    Public LicType As String = ""
    Public LicDays As String = ""
    Public Modules As Integer   ' licensed modules as bits (1: road design), given as text such as "07"

    ' Substitution tables of EncodeSimple, Encode and Decode: their values are the product's own
    ' and are not given here.
    Public SimpleAlphabet As String = ""
    Public SimpleCode1 As String = ""
    Public SimpleCode2 As String = ""
    Public Alphabet As String = ""
    Public Encode_1 As String = ""
    Public Encode_2 As String = ""
    Public Encode_3 As String = ""
End Module
