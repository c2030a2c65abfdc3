/*
 * This class starts the service host once per test process, in the same process and on port 8734.
 * It then builds each App the way the phone launches it. Test parallelization is off because
 * PaginesTests changes SERVEIWEB_URL for the whole process while a login runs.
 */
using System.Reflection;
using System.Windows.Controls;
using GestioIncidentalPhone;
using Microsoft.Phone.Shell;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace GestioIncidentalPhone.Tests;

/// <summary>The app started as the phone starts it, against the real service on a port of the tests' own.</summary>
static class Telefon
{
    private static readonly Lazy<bool> Servei = new(() =>
    {
        // This is set before the host starts, because the host reads the address once at startup,
        // and the app then reaches the same one.
        Environment.SetEnvironmentVariable("SERVEIWEB_URL", "http://127.0.0.1:8734/Incidencies.svc");
        // The host's entry point never returns, so a background thread keeps it from holding the
        // test process open.
        var host = new Thread(() => Assembly.Load("ServeiWebHost").EntryPoint.Invoke(null, new object[] { Array.Empty<string>() }))
        {
            IsBackground = true
        };
        host.Start();
        // The host is polled for up to 100 tries at 100 ms, about ten seconds. If it never
        // answers, the loop still ends and the tests fail later at their first call.
        for (int intent = 0; intent < 100; intent++)
        {
            try { new System.Net.Sockets.TcpClient("127.0.0.1", 8734).Dispose(); break; }
            catch (System.Net.Sockets.SocketException) { Thread.Sleep(100); }
        }
        return true;
    });

    public static App Engega()
    {
        _ = Servei.Value;
        var app = new App();
        app.RootFrame.Navigate(new Uri("/MainPage.xaml", UriKind.Relative));
        PhoneApplicationService.Current.Launch();
        return app;
    }

    public static Page Pagina(this App app) => (Page)app.RootFrame.Content;

    /// <summary>
    /// A name the page doesn't have gives null rather than an exception.
    /// </summary>
    public static T Control<T>(this App app, string nom) => (T)app.Pagina().FindName(nom);

    public static void Entra(this App app, string usuari, string clau)
    {
        app.Control<TextBox>("txtUsuari").Text = usuari;
        app.Control<PasswordBox>("txtPassword").Password = clau;
        app.Control<Button>("btnAccedir").PerformClick();
    }
}
