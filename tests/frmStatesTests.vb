' Tests of frmStates as the program opens it. The stand-in licence is shared state: each test sets
' it by its own assignment and puts it back; message boxes are closed by the test and counted.
<Collection("frmStates")>
Public Class frmStatesTests

   ''' <summary>
   ''' Every 50 ms while a dialog runs, Tick closes each visible form other than frmStates, so a
   ''' message the form raises doesn't block the test thread, and it counts what it closed.
   ''' </summary>
   Private WithEvents m_oCloser As New Timer With {.Interval = 50}
   ''' <summary>
   ''' Number of forms the timer closed since RunDialog last reset it; tests compare it with 0 or 1.
   ''' </summary>
   Private m_nMessages As Integer

   ''' <summary>
   ''' Sets the shared licence, opens the form modeless so the test body can drive it, runs the
   ''' body, then stops the timer, disposes the form and resets the licence even when an assertion
   ''' throws.
   ''' </summary>
   Private Sub RunDialog(ByVal eAppEdition As EAppEdition, ByVal eLicenseMode As ELicenseMode, ByVal oTest As Action(Of frmStates))
      m_oLicense.m_eAppEdition = eAppEdition
      m_oLicense.m_eLicenseMode = eLicenseMode
      m_nMessages = 0
      Dim oForm As New frmStates
      Try
         ' The timer starts before Show, so a message raised while the form opens is also closed
         ' and counted.
         m_oCloser.Start()
         oForm.Show()
         ' Pumps pending messages so the form has finished opening before the test reads it.
         Application.DoEvents()
         oTest(oForm)
      Finally
         m_oCloser.Stop()
         oForm.Dispose()
         ' A new CLicense restores both defaults, Basic edition and demo mode, for the next test.
         m_oLicense = New CLicense
      End Try
   End Sub

   Private Sub m_oCloser_Tick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles m_oCloser.Tick
      ' ToArray takes a snapshot, because closing a form while enumerating OpenForms would change
      ' the collection.
      For Each oOpen As Form In Application.OpenForms.OfType(Of Form)().ToArray()
         If Not TypeOf oOpen Is frmStates AndAlso oOpen.Visible Then
            oOpen.Close()
            m_nMessages += 1
         End If
      Next
   End Sub

   <Fact>
   Public Sub OpensWithInputsDisabledInDemoMode()
      RunDialog(EAppEdition.eBasic, ELicenseMode.eDemoMode, _
         Sub(oForm)
            Assert.Equal(50, oForm.chklstStates.Items.Count)
            Assert.Equal("Alabama", oForm.chklstStates.Items(0))
            Assert.Equal("Wyoming", oForm.chklstStates.Items(49))
            Assert.Equal(Color.Blue, oForm.lblHelpMsg.ForeColor)
            Assert.StartsWith("Note:", oForm.lblHelpMsg.Text)
            ' Or doesn't short-circuit; the assertion fails if any one of the five inputs is
            ' enabled.
            Assert.False(oForm.txtKeywords.Enabled Or oForm.chklstStates.Enabled Or oForm.cmdAdd.Enabled _
               Or oForm.cmdSelectAll.Enabled Or oForm.cmdUnselectAll.Enabled)
            Assert.True(oForm.cmdCancel.Enabled)
            ' Basic edition in demo mode is expected to raise exactly one message on opening.
            Assert.Equal(1, m_nMessages)
         End Sub)
   End Sub

   <Fact>
   Public Sub EditionCheckOnOpening()
      ' A paid edition opens with every input enabled and no message, even in demo mode.
      RunDialog(EAppEdition.eProfessional, ELicenseMode.eDemoMode, _
         Sub(oForm)
            Assert.True(oForm.txtKeywords.Enabled And oForm.chklstStates.Enabled And oForm.cmdAdd.Enabled _
               And oForm.cmdSelectAll.Enabled And oForm.cmdUnselectAll.Enabled)
            Assert.Equal(0, m_nMessages)
         End Sub)
      ' Basic edition outside demo mode gets the other message.
      RunDialog(EAppEdition.eBasic, ELicenseMode.eRegisteredMode, _
         Sub(oForm) Assert.Equal(1, m_nMessages))
   End Sub

   <Fact>
   Public Sub DoneStoresTrimmedKeywordsAndHides()
      RunDialog(EAppEdition.eProfessional, ELicenseMode.eDemoMode, _
         Sub(oForm)
            oForm.txtKeywords.Text = "  pizza delivery  "
            oForm.chklstStates.SetItemChecked(0, True)
            oForm.chklstStates.SetItemChecked(4, True)
            oForm.cmdAdd.PerformClick()
            ' Surrounding spaces are trimmed, so "  pizza delivery  " is stored as "pizza
            ' delivery".
            Assert.Equal("pizza delivery", oForm.m_szKeywords)
            Assert.False(oForm.Visible)
            ' Indexes 0 and 4 of the alphabetical list are Alabama and California.
            Assert.Equal({"Alabama", "California"}, oForm.chklstStates.CheckedItems.Cast(Of String)())
         End Sub)
   End Sub

   <Fact>
   Public Sub DoneKeepsTheDialogOpenWhenARuleFails()
      RunDialog(EAppEdition.eProfessional, ELicenseMode.eDemoMode, _
         Sub(oForm)
            ' Each failing rule must leave the dialog visible and m_szKeywords empty.
            Dim ClickDoneAndStayOpen As Action = _
               Sub()
                  oForm.cmdAdd.PerformClick()
                  Assert.True(oForm.Visible)
                  Assert.Equal(String.Empty, oForm.m_szKeywords)
               End Sub
            ' Blank keywords.
            oForm.chklstStates.SetItemChecked(0, True)
            oForm.txtKeywords.Text = "   "
            ClickDoneAndStayOpen()
            ' No state checked.
            oForm.chklstStates.SetItemChecked(0, False)
            oForm.txtKeywords.Text = "pizza"
            ClickDoneAndStayOpen()
            ' An '&' in the keywords raises a message.
            oForm.chklstStates.SetItemChecked(0, True)
            oForm.txtKeywords.Text = "pizza & pasta"
            ClickDoneAndStayOpen()
            ' The count is 1 after three clicks, so only the '&' rule raised a message; the blank
            ' and unchecked cases were silent.
            Assert.Equal(1, m_nMessages)
            ' Basic edition.
            oForm.txtKeywords.Text = "pizza"
            ' The licence changes after opening, so this checks that Done tests the edition again
            ' rather than relying on the check made at opening.
            m_oLicense.m_eAppEdition = EAppEdition.eBasic
            ClickDoneAndStayOpen()
         End Sub)
   End Sub

   <Fact>
   Public Sub CancelClearsKeywordsAndHides()
      RunDialog(EAppEdition.eProfessional, ELicenseMode.eDemoMode, _
         Sub(oForm)
            ' Keywords typed, and a value that an earlier Done left.
            oForm.txtKeywords.Text = "pizza"
            ' Set directly to act like an earlier Done, showing that Cancel clears a stored value
            ' and not just the text box.
            oForm.m_szKeywords = "pizza"
            oForm.cmdCancel.PerformClick()
            Assert.Equal(String.Empty, oForm.m_szKeywords)
            Assert.False(oForm.Visible)
         End Sub)
   End Sub

   <Fact>
   Public Sub SelectThenUnselectChecksAllThenNone()
      RunDialog(EAppEdition.eProfessional, ELicenseMode.eDemoMode, _
         Sub(oForm)
            ' Select All checks all 50 states and Unselect All then clears every check.
            oForm.cmdSelectAll.PerformClick()
            Assert.Equal(50, oForm.chklstStates.CheckedItems.Count)
            oForm.cmdUnselectAll.PerformClick()
            Assert.Equal(0, oForm.chklstStates.CheckedItems.Count)
         End Sub)
   End Sub

End Class
