Namespace Cylaza.Mediware.CAS.Domain

    Public Class HospitalDto
        ''' <summary>
        ''' Filled from MHN_DECIMAL by HospitalBLL.Retrieve.
        ''' </summary>
        Public Property HospitalDecimal As Integer
    End Class

    Public Class BillingDto
    End Class

    ' One line of a lab portal bill, with its bill's header values.
    Public Class LabBillingDto
        ''' <summary>
        ''' SaveBillingDetail takes the header values (DO_CODE, PT_NO, US_CODE, REMARKS and the PRC_
        ''' fields) only from the first item, while every item supplies PD_CODE, PRN_ITEMSLNO,
        ''' PRN_QTY and PRC_MHCODE for its own line.
        ''' </summary>
        Public Property DO_CODE As String
        Public Property PD_CODE As String
        Public Property PRC_MHCODE As String
        Public Property PRC_MODULE As String
        Public Property PRC_PRIORITY As String
        Public Property PRN_ITEMSLNO As Integer
        Public Property PRN_QTY As Decimal
        Public Property PT_NO As String
        Public Property REMARKS As String
        Public Property US_CODE As String
        ''' <summary>
        ''' Written into BILL.RH_CODE; the signed-in reference hospital passed to SaveBillingDetail
        ''' is checked separately.
        ''' </summary>
        Public Property PRC_RHCODE As String
        Public Property PRC_RFDOCODE As String
    End Class

    Public Class ReferenceDoctorDto
        ''' <summary>
        ''' Each property maps onto the DOCTOR column of the same name in SaveReferenceDoctor;
        ''' DO_CODE is assigned by the database.
        ''' </summary>
        Public Property DOC_ALIAS As String
        Public Property DOC_EMAIL As String
        Public Property DOC_MOBILE As String
        Public Property DOC_NAME As String
        Public Property DOC_QUAL As String
        Public Property RH_CODE As String
        Public Property US_CODE As String
    End Class
End Namespace
