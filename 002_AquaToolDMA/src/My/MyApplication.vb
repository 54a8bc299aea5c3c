' Runs before startup: migrates user settings once when flagged, stores a default language on
' first run, and applies the stored language to the startup thread's UI culture.
Namespace My
    Partial Friend Class MyApplication

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean

            If My.Settings.ActualizarSettings Then
                ' Upgrade pulls values from an earlier settings version; clearing the flag keeps
                ' it from running again.
                My.Settings.Upgrade()
                My.Settings.ActualizarSettings = False
            End If

            If My.Settings.Idioma = "" Then
                ' No se ha establecido la cultura de la aplicación. 
                ' Establecerla en función de la cultura actual de Windows.

                If System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName <> "es" Then
                    ' Any Windows UI language other than Spanish, such as French, falls back to
                    ' English.
                    My.Settings.Idioma = "en"
                Else
                    My.Settings.Idioma = "es"
                End If
                My.Settings.Save()
            End If

            ' Applied before the base call so the rest of startup runs in this culture.
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(My.Settings.Idioma)

            Return MyBase.OnInitialize(commandLineArgs)

        End Function

    End Class
End Namespace
