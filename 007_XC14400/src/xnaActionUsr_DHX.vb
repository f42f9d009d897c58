' Wraps VBTools data calls for the xnaActionUsr table, each routing through the shared cursor
' handle CSR_xnaActionUsr and the record buffer sdoXNAACTIONUSR.bxnaActionUsr. init_xnaActionUsr
' binds the buffer and opens the cursor, so it must run before the fetch, insert and update
' wrappers use them.
Imports Solomon.Kernel

Module xnaActionUsr_DHX
   Public CSR_xnaActionUsr  As Short
   Public err_xnaActionUsr  As Short
   Public mem_xnaActionUsr  As Integer
   Public grid_xnaActionUsr As Integer
   Public Function dbnavfetch_xnaActionUsr(ctrl As Control,chkstrg As String,notfoundok As Integer) As Integer
      dbnavfetch_xnaActionUsr = VBTools.DBNavFetch1(ctrl,CSR_xnaActionUsr,chkstrg,sdoXNAACTIONUSR.bxnaActionUsr)
      ' When notfoundok is nonzero, a status of 9 becomes 0 so callers see success; any other
      ' status passes through unchanged.
      If notfoundok Then If dbnavfetch_xnaActionUsr = 9 Then dbnavfetch_xnaActionUsr = 0
   End Function
   Public Sub Prime_xnaActionUsr()
      ' The where 1=2 condition matches no rows, so the query runs against the table without
      ' loading any record.
      VBTools.serr1 = VBTools.SqlFetch1(CSR_xnaActionUsr,"select * from xnaActionUsr where 1=2",sdoXNAACTIONUSR.bxnaActionUsr)
   End Sub
   Public Sub init_xnaActionUsr(callsetaddr As Integer,callsqlcursor As Integer,level As Integer, Optional ByVal ReadTables As String = "", Optional ByVal WriteTables As String = "")
      ' SetAddr receives level with bits outside &H8DF cleared, while SqlCursorEx still gets the
      ' full level.
      Dim newlevel As Integer = level And &H8DF
      If callsetaddr Then    VBTools.SetAddr(newlevel,"bxnaActionUsr",sdoXNAACTIONUSR.bxnaActionUsr,sdoXNAACTIONUSR.nxnaactionusr)
      If callsqlcursor Then  VBTools.SqlCursorEx( CSR_xnaActionUsr, level,"csr_xnaActionUsr", ReadTables, WriteTables)
   End Sub
   Public Function pvchkfetch_xnaActionUsr(ctrl As Control,chkstrg As String,notfoundok As Integer) As Integer
      pvchkfetch_xnaActionUsr = VBTools.PVChkFetch1(ctrl,CSR_xnaActionUsr,chkstrg,sdoXNAACTIONUSR.bxnaActionUsr)
      If notfoundok Then If pvchkfetch_xnaActionUsr = 9 Then pvchkfetch_xnaActionUsr = 0
   End Function
   Public Function sfetch_xnaActionUsr() As Integer
      sfetch_xnaActionUsr = VBTools.SFetch1(CSR_xnaActionUsr,sdoXNAACTIONUSR.bxnaActionUsr)
   End Function
   Public Sub sinsert_xnaActionUsr()
      VBTools.SInsert1(CSR_xnaActionUsr,"xnaActionUsr",sdoXNAACTIONUSR.bxnaActionUsr)
   End Sub
   Public Function sqlfetch_xnaActionUsr(sqlstmt As String) As Integer
      sqlfetch_xnaActionUsr = VBTools.SqlFetch1(CSR_xnaActionUsr,sqlstmt,sdoXNAACTIONUSR.bxnaActionUsr)
   End Function
   Public Sub supdate_xnaActionUsr()
      VBTools.SUpdate1(CSR_xnaActionUsr,"xnaActionUsr",sdoXNAACTIONUSR.bxnaActionUsr)
   End Sub
End Module
