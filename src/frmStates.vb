' A dialog for picking US states from a checked list and entering keywords, with all input gated
' by the license edition held in the shared global license object. Load fills the list and enables
' or disables the controls by edition, and Shown then explains any lockout. Add stores the trimmed
' keywords in the public field m_szKeywords and hides the form. Cancel clears that field and hides
' the form. Because the form is hidden rather than closed, the caller can read the field and the
' checked items afterward.
Option Explicit On 
Option Strict On

Imports LanlezaCore.modGlobal

Public Class frmStates

   ''' <summary>
   ''' Result handed back to the caller. It is emptied by Cancel, while Add's early exits leave
   ''' whatever value it already held.
   ''' </summary>
   Public m_szKeywords As String = String.Empty

   Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
      Get
         Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
         ' The value is assigned outright rather than combined, so any class style bits set by the
         ' base class are replaced.
         cp.ClassStyle = &H208
         Return cp
      End Get
   End Property

   Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click

      ' Each guard below exits silently, leaving the form open and m_szKeywords unchanged. Only
      ' the ampersand check tells the user why.
      If txtKeywords.Text.Trim = String.Empty Then
         Exit Sub
      End If
      ' Editions are compared by enum order, so Basic and anything ranked below it are refused.
      If m_oLicense.m_eAppEdition <= EAppEdition.eBasic Then
         Exit Sub
      End If
      If chklstStates.CheckedItems.Count = 0 Then
         Exit Sub
      End If

      ' Any ampersand anywhere in the untrimmed text rejects the whole entry.
      If txtKeywords.Text.IndexOf("&") >= 0 Then
         MsgBox("Invlid characters in the field ""Keywords"". " & vbCrLf & _
         "Please simplify or re-word the keywords and then retry.", _
         MsgBoxStyle.Information, m_szAppProductName)
         Exit Sub
      End If

      If m_oLicense.m_eAppEdition <= EAppEdition.eBasic Then
         Exit Sub
      End If

      ' Trimming means input such as "  solar panels " is stored as "solar panels".
      m_szKeywords = txtKeywords.Text.Trim
      ' Hide keeps the instance alive so the caller can still read m_szKeywords and chklstStates.
      Me.Hide()

   End Sub

   Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
      ' Clearing before hiding lets the caller treat an empty result as no selection.
      m_szKeywords = String.Empty
      Me.Hide()
   End Sub

   Private Sub frmStates_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
      ' Clearing first keeps a repeated Load from duplicating the fixed list of 50 entries.
      chklstStates.Items.Clear()
      chklstStates.Items.Add("Alabama")
      chklstStates.Items.Add("Alaska")
      chklstStates.Items.Add("Arizona")
      chklstStates.Items.Add("Arkansas")
      chklstStates.Items.Add("California")
      chklstStates.Items.Add("Colorado")
      chklstStates.Items.Add("Connecticut")
      chklstStates.Items.Add("Delaware")
      chklstStates.Items.Add("Florida")
      chklstStates.Items.Add("Georgia")
      chklstStates.Items.Add("Hawaii")
      chklstStates.Items.Add("Idaho")
      chklstStates.Items.Add("Illinois")
      chklstStates.Items.Add("Indiana")
      chklstStates.Items.Add("Iowa")
      chklstStates.Items.Add("Kansas")
      chklstStates.Items.Add("Kentucky")
      chklstStates.Items.Add("Louisiana")
      chklstStates.Items.Add("Maine")
      chklstStates.Items.Add("Maryland")
      chklstStates.Items.Add("Massachusetts")
      chklstStates.Items.Add("Michigan")
      chklstStates.Items.Add("Minnesota")
      chklstStates.Items.Add("Mississippi")
      chklstStates.Items.Add("Missouri")
      chklstStates.Items.Add("Montana")
      chklstStates.Items.Add("Nebraska")
      chklstStates.Items.Add("Nevada")
      chklstStates.Items.Add("New Hampshire")
      chklstStates.Items.Add("New Jersey")
      chklstStates.Items.Add("New Mexico")
      chklstStates.Items.Add("New York")
      chklstStates.Items.Add("North Carolina")
      chklstStates.Items.Add("North Dakota")
      chklstStates.Items.Add("Ohio")
      chklstStates.Items.Add("Oklahoma")
      chklstStates.Items.Add("Oregon")
      chklstStates.Items.Add("Pennsylvania")
      chklstStates.Items.Add("Rhode Island")
      chklstStates.Items.Add("South Carolina")
      chklstStates.Items.Add("South Dakota")
      chklstStates.Items.Add("Tennessee")
      chklstStates.Items.Add("Texas")
      chklstStates.Items.Add("Utah")
      chklstStates.Items.Add("Vermont")
      chklstStates.Items.Add("Virginia")
      chklstStates.Items.Add("Washington")
      chklstStates.Items.Add("West Virginia")
      chklstStates.Items.Add("Wisconsin")
      chklstStates.Items.Add("Wyoming")

      lblHelpMsg.Visible = True
      lblHelpMsg.ForeColor = Color.Blue
      lblHelpMsg.Text = "Note: Advanced boolean logic is only available in Professional Edition."
      ' Edition gating disables every input and the Add button at Basic or lower, so the guards in
      ' cmdAdd_Click only matter if those controls are enabled some other way.
      If m_oLicense.m_eAppEdition <= EAppEdition.eBasic Then
         chklstStates.Enabled = False : txtKeywords.Enabled = False : cmdAdd.Enabled = False : cmdSelectAll.Enabled = False : cmdUnselectAll.Enabled = False
      Else
         chklstStates.Enabled = True : txtKeywords.Enabled = True : cmdAdd.Enabled = True : cmdSelectAll.Enabled = True : cmdUnselectAll.Enabled = True
      End If

   End Sub

   Private Sub cmdSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectAll.Click
      ' SetItemChecked is applied per index, from 0 through Count - 1. An empty list makes the
      ' loop run zero times.
      For nItemIndex As Integer = 0 To chklstStates.Items.Count - 1
         chklstStates.SetItemChecked(nItemIndex, True)
      Next
   End Sub

   Private Sub cmdUnselectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnselectAll.Click
      For nItemIndex As Integer = 0 To chklstStates.Items.Count - 1
         chklstStates.SetItemChecked(nItemIndex, False)
      Next
   End Sub

   Private Sub frmStates_Shown(ByVal Sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
      ' The message runs in Shown, after the form is on screen, so it appears over the locked-out
      ' dialog. Demo mode gets its own wording, and every other Basic-or-lower license gets the
      ' edition text.
      If m_oLicense.m_eAppEdition <= EAppEdition.eBasic Then
         If m_oLicense.m_eLicenseMode = ELicenseMode.eDemoMode Then
            MsgBox("Your software is currently running in demo or trial mode. Upgrade your software immediately to access the feature.", MsgBoxStyle.Information, m_szAppProductName)
         Else
            MsgBox("It looks like your software is currently running in Basic edition. " & _
            "This feature is available only with Professional or Email you updates. " & _
            "Click on the Features Comparison button in the UPGRADE screen to compare the editions.", _
            MsgBoxStyle.Information, m_szAppProductName)
         End If
      End If
      ' Focus is requested in every case. When the text box is disabled at Basic or lower, it
      ' cannot take focus.
      Me.txtKeywords.Focus()
   End Sub
End Class
