Module Module1

   Const SQL_SUCCESS = 0
   Const SQL_FETCH_NEXT = 1
   Private Declare Function SQLDataSources Lib "ODBC32.DLL" ( _
      ByVal henv As IntPtr, ByVal fDirection As Int16, _
      ByVal szDSN As String, ByVal cbDSNMax As Int16, _
      ByRef pcbDSN As Int16, ByVal szDescription As String, _
      ByVal cbDescriptionMax As Int16, ByRef pcbDescription As Int16) _
      As Int16
   Private Declare Function SQLAllocEnv Lib "ODBC32.DLL" _
      (ByRef env As IntPtr) As Int16


   ''' <summary>
   ''' Lists on the console the ODBC data sources whose description starts with "Pervasive". Nothing
   ''' is printed if the environment cannot be allocated or no source matches.
   ''' </summary>
   Public Sub Main()

      Dim DSNDesc As String
      Dim pwDSN As Int16
      Dim pwDSNDesc As Int16
      Dim DSN As String
      Dim ReturnCode As Int16
      Dim Env As IntPtr

      ' Allocate the environment handle.
      If SQLAllocEnv(Env) <> -1 Then

         ' Loop by calling SQLDataSources until you get an error.
         ' An error is returned when you exhaust the list.
         Do Until ReturnCode <> SQL_SUCCESS

            ' Fresh 1024-space buffers each pass, matching the 1024 maximum passed in. Otherwise
            ' text from a longer earlier name could remain.
            DSN = Space(1024)
            DSNDesc = Space(1024)

            ReturnCode = SQLDataSources(Env, SQL_FETCH_NEXT, DSN, 1024, _
               pwDSN, DSNDesc, 1024, pwDSNDesc)

            ' Keep calling SQLDataSources until it returns something other than SQL_SUCCESS.
            DSN = Left(DSN, pwDSN)
            DSNDesc = Left(DSNDesc, pwDSNDesc)

            ' A buffer left untouched stays all spaces and is skipped, so no blank entry is
            ' printed.
            If DSN <> Space(pwDSN) Then
               ' The prefix test is case-sensitive, and the description returned is the driver's
               ' name.
               If Left(DSNDesc, 9) = "Pervasive" Then
                  Console.WriteLine("DSN Name: " & DSN)
                  Console.WriteLine("Driver Name: " & DSNDesc)
                  Console.WriteLine("")
               End If
            End If
         Loop
      End If

   End Sub

End Module
