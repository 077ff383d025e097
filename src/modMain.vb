Module modMain

   ' Shows the dialog, then hands on what Done left: the keywords, then each checked state, one a line.
   <STAThread()> _
   Public Sub Main()
      Dim oForm As New frmStates
      oForm.ShowDialog()
      If oForm.m_szKeywords <> String.Empty Then
         Console.WriteLine(oForm.m_szKeywords)
         For Each oState As Object In oForm.chklstStates.CheckedItems
            Console.WriteLine(oState)
         Next
      End If
   End Sub

End Module
