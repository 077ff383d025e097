' Stand-in for the maker's core library LanlezaCore, which no registry serves: only what frmStates
' uses. It answers unpaid, Basic edition in demo mode; only a test's own assignment changes that.

Public Module modGlobal

   Public Enum EAppEdition
      eBasic
      eProfessional
   End Enum

   Public Enum ELicenseMode
      eDemoMode
      eRegisteredMode
   End Enum

   Public Class CLicense
      Public m_eAppEdition As EAppEdition = EAppEdition.eBasic
      Public m_eLicenseMode As ELicenseMode = ELicenseMode.eDemoMode
   End Class

   Public m_oLicense As New CLicense
   Public m_szAppProductName As String = "LansaVex"

End Module
