''' <summary>
''' Attaches to an AutoCAD instance that is already running, through COM, and hands it back to the
''' caller through a by-reference argument. The single method walks a fixed list of sixteen ProgIDs,
''' each attempt placed in the Catch block of the one before, and returns True as soon as one lookup
''' succeeds. The class keeps no fields, so every call repeats the search from the first ProgID and
''' nothing has to be set up beforehand.
''' </summary>
Public Class clsConectarCad


    ''' <summary>
    ''' Tries running-AutoCAD ProgIDs one after another and stops at the first that answers, so the
    ''' order decides which instance is used when several versions are open. AppCad is late-bound
    ''' and keeps its previous value when every attempt fails.
    ''' </summary>
    Public Function ConectarCad(ByRef AppCad) As Boolean
        ' Stays False only if every lookup below throws.
        ConectarCad = False
        ' The order is not by version: 18.1 and 18 come first, then 17.1, 17 and 16, then 19 and
        ' 19.1, the unversioned ProgID, and finally 20 through 25, so an older release is picked
        ' over a newer one when both answer.
        Try
            ' GetObject with no path only attaches to an instance already running under that
            ' ProgID and throws if there is none; it never starts AutoCAD.
            AppCad = GetObject(, "Autocad.Application.18.1")
            ' The flag is set only after the assignment returns, so a throwing lookup leaves it
            ' False and jumps straight to the Catch.
            ConectarCad = True
        Catch ex As Exception
            Try
                ' Example: if no instance answers to the 18.1 ProgID, that lookup throws and this
                ' one is tried; if it answers, the function returns True without trying any of the
                ' fourteen remaining ProgIDs.
                AppCad = GetObject(, "Autocad.Application.18")
                ConectarCad = True
            Catch ex2 As Exception
                Try
                    AppCad = GetObject(, "Autocad.Application17.1")
                    ConectarCad = True
                Catch ex3 As Exception
                    Try
                        AppCad = GetObject(, "Autocad.Application.17")
                        ConectarCad = True
                    Catch ex3a As Exception
                        Try
                            ' Because 16 is tried here, before 19 and 19.1, a running 16 instance
                            ' is returned even when a 19 instance is also open.
                            AppCad = GetObject(, "Autocad.Application.16")
                            ConectarCad = True
                        Catch ex3b As Exception
                            Try
                                AppCad = GetObject(, "Autocad.Application.19")
                                ConectarCad = True
                            Catch ex3c As Exception
                                Try
                                    AppCad = GetObject(, "Autocad.Application.19.1")
                                    ConectarCad = True
                                Catch ex3d As Exception
                                    Try
                                        ' The version-independent ProgID resolves to whichever
                                        ' version is registered as current, so the numbered
                                        ' ProgIDs after it are reached only when this lookup
                                        ' fails.
                                        AppCad = GetObject(, "AutoCAD.Application")
                                        ConectarCad = True
                                    Catch ex4 As Exception
                                        Try
                                            AppCad = GetObject(, "AutoCAD.Application.20")
                                            ConectarCad = True
                                        Catch ex5 As Exception
                                            Try
                                                AppCad = GetObject(, "AutoCAD.Application.20.1")
                                                ConectarCad = True
                                            Catch ex4d As Exception
                                                Try
                                                    AppCad = GetObject(, "AutoCAD.Application.21")
                                                    ConectarCad = True
                                                Catch ex6 As Exception
                                                    Try
                                                        AppCad = GetObject(, "AutoCAD.Application.22")
                                                        ConectarCad = True
                                                    Catch ex8 As Exception
                                                        Try
                                                            AppCad = GetObject(, "AutoCAD.Application.23")
                                                            ConectarCad = True
                                                        Catch ex9 As Exception
                                                            Try
                                                                AppCad = GetObject(, "AutoCAD.Application.23.1")
                                                                ConectarCad = True
                                                            Catch ex9a As Exception
                                                                Try
                                                                    AppCad = GetObject(, "AutoCAD.Application.24")
                                                                    ConectarCad = True
                                                                Catch exa As Exception
                                                                    ' This last attempt uses a different call from the
                                                                    ' fifteen GetObject lookups before it, but it also
                                                                    ' signals failure by throwing, so the same Catch
                                                                    ' pattern carries it.
                                                                    Try
                                                                        ' Marshal.GetActiveObject likewise attaches only to
                                                                        ' a running object and throws when none is
                                                                        ' registered.
                                                                        AppCad = Runtime.InteropServices.Marshal.GetActiveObject("AutoCAD.Application.25")
                                                                        ConectarCad = True
                                                                    Catch exe As Exception
                                                                        ' Reached only when all sixteen lookups have thrown;
                                                                        ' the text built here holds only this last
                                                                        ' exception's message, since the exceptions caught
                                                                        ' in the earlier Catch blocks are not carried
                                                                        ' forward.
                                                                        Dim strError As String = "No se conectó con ninguna versión conocida." & vbCrLf & exe.Message
                                                                    End Try
                                                                End Try
                                                            End Try
                                                        End Try
                                                    End Try
                                                End Try
                                            End Try
                                        End Try
                                    End Try
                                End Try
                            End Try
                        End Try
                    End Try
                End Try
            End Try
        End Try
    End Function
End Class
