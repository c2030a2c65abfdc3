// Stand-in for the Windows Phone device: starts the app as the phone does (creates App, navigates
// its RootFrame to the start page, raises Launching), then reads what the person does, a line each:
//   txtUsuari=tec1      type into a text or password box
//   click btnAccedir    tap a button
//   select 0            tap the list's item 0
//   quit
// and after each step prints the page shown: its texts, boxes, buttons and list items.
using System;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using GestioIncidentalPhone;
using Microsoft.Phone.Shell;

Console.OutputEncoding = System.Text.Encoding.UTF8;
var app = new App();
Run(() =>
{
    app.RootFrame.Navigate(new Uri("/MainPage.xaml", UriKind.Relative));
    PhoneApplicationService.Current.Launch();
});

string line;
while ((line = Console.ReadLine()) != null && line.Trim() != "quit")
{
    line = line.Trim();
    if (line == "") continue;
    Console.WriteLine("> " + line);
    var page = (Page)app.RootFrame.Content;
    Run(() =>
    {
        if (line.StartsWith("click "))
            ((Button)Find(page, line.Substring(6).Trim())).PerformClick();
        else if (line.StartsWith("select "))
            Xaml.Descendants(page).OfType<ListBox>().First().SelectedIndex = int.Parse(line.Substring(7));
        else if (line.Contains('='))
        {
            string name = line.Substring(0, line.IndexOf('=')), text = line.Substring(line.IndexOf('=') + 1);
            var box = (Control)Find(page, name);
            box.Focus();
            if (box is PasswordBox password) password.Password = text; else ((TextBox)box).Text = text;
        }
        else Console.WriteLine("?  txtNom=text | click btnNom | select N | quit");
    });
}
PhoneApplicationService.Current.Close();

void Run(Action action)
{
    try { action(); }
    catch (Exception ex) { Console.WriteLine("! " + ex.Message); }
    Show((Page)app.RootFrame.Content);
}

object Find(Page page, string name) => page.FindName(name) ?? throw new ArgumentException("No hi ha cap control " + name);

void Show(Page page)
{
    Console.WriteLine("+---- " + page.GetType().Name);
    foreach (var element in Xaml.Descendants(page).Where(e => e.Visibility == Visibility.Visible))
    {
        switch (element)
        {
            case TextBlock t when t.Text != "": Console.WriteLine("| " + t.Text); break;
            case TextBox t: Console.WriteLine($"| [{t.Name}: {t.Text}]"); break;
            case PasswordBox p: Console.WriteLine($"| [{p.Name}: {new string('*', p.Password.Length)}]"); break;
            case Button b: Console.WriteLine($"| ({b.Name}: {b.Content})"); break;
            case ListBox l:
                for (int i = 0; i < l.Items.Count; i++)
                    Console.WriteLine($"| {(i == l.SelectedIndex ? ">" : " ")}{i}. {l.Display(l.Items[i])}");
                break;
        }
    }
    Console.WriteLine("+----");
}
