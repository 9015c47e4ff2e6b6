' Starts the desktop application. It first checks for another running process with the same name
' and lets the user quit or carry on. It then registers DevExpress skins and sets the default
' font, the Spanish (Spain) culture and the report designer options. Last, it shows a splash
' screen, registers a custom criteria function and runs the main form. Any exception thrown during
' this setup, or escaping the main form's message loop, is shown in a critical message box instead
' of ending the process unhandled.
Imports DevExpress.Data.Filtering
Imports DevExpress.UserSkins
Imports DevExpress.XtraSplashScreen

Public Class Program
    <STAThread()>
    Public Shared Sub Main()
        DevExpress.ExpressApp.FrameworkSettings.DefaultSettingsCompatibilityMode = DevExpress.ExpressApp.FrameworkSettingsCompatibilityMode.v24_1
        ' Comprobar si ya hay una instancia de la aplicación en ejecución
        Dim procesos() As Process = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        ' GetProcessesByName includes the current process, so a second launch sees a length of 2
        ' and any count above 1 means another process shares this name.
        If procesos.Length > 1 Then
            Dim boton As MsgBoxResult
            boton = MsgBox("La aplicación se está ejecutando. Si está intentando conectar con Escritorio Remoto, pulse Sí para continuar. En caso contrario, pulse No para no volver a abrir el programa.", vbYesNo, "Atención")
            ' Choosing Yes falls through and starts a further instance, so the check warns but
            ' does not enforce a single instance.
            If boton = vbNo Then
                Application.Exit()
                Exit Sub
            End If
        End If
        Try
            ' Añadir el siguiente método para cargar los Skins.

            BonusSkins.Register()
            DevExpress.Utils.AppearanceObject.DefaultFont = New Font("Segoe UI", 8)

            Application.EnableVisualStyles()
            ' Both the current thread and the defaults for new threads get es-ES, so threads
            ' created later also format dates, numbers and decimal commas the Spanish way.
            Dim NewCulture As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CreateSpecificCulture("es-ES")
            ' Changing for current Tread.
            Threading.Thread.CurrentThread.CurrentUICulture = NewCulture
            Threading.Thread.CurrentThread.CurrentCulture = NewCulture
            ' Setting the default culture for the application
            Globalization.CultureInfo.DefaultThreadCurrentCulture = NewCulture
            Globalization.CultureInfo.DefaultThreadCurrentUICulture = NewCulture
            ' Setting this to true make the designer render your Bindings as Expression as well
            DevExpress.XtraReports.Configuration.Settings.Default.UserDesignerOptions.ConvertBindingsToExpressions = DevExpress.XtraReports.UI.PromptBoolean.True
            Application.SetCompatibleTextRenderingDefault(False)
            SplashScreenManager.ShowForm(Nothing, GetType(frmSplash), True, True, False, True)
            ' The function is registered before frmMain is built, so criteria parsed while the
            ' main form runs can call it.
            CriteriaOperator.RegisterCustomFunction(New Funciones.RemoveDiacriticsFunction())
            Application.Run(New frmMain())

        Catch ex As Exception
            MsgBox("Error al iniciar la aplicación: " & ex.Message, vbCritical, "Error")
        End Try
    End Sub


    Public Class SkinRegistration

    End Class
End Class
