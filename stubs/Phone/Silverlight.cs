// Stand-in for the Windows Phone's Silverlight runtime: the members of System.Windows,
// System.Windows.Controls, System.Windows.Navigation, Microsoft.Phone.Controls and
// Microsoft.Phone.Shell that the phone app, its generated code and its XAML use. LoadComponent reads
// a page's XAML (embedded in the app) into these controls: elements, x:Name, plain property values
// and event attributes; style and layout values are ignored. Navigation and events run at once, on
// the caller's thread.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Controls;
using System.Xml.Linq;
using Microsoft.Phone.Shell;

namespace System.Windows
{
    public enum Visibility { Visible, Collapsed }

    public class RoutedEventArgs : EventArgs { }

    public delegate void RoutedEventHandler(object sender, RoutedEventArgs e);

    public class ApplicationUnhandledExceptionEventArgs : EventArgs
    {
        public ApplicationUnhandledExceptionEventArgs(Exception ex) => ExceptionObject = ex;
        public Exception ExceptionObject { get; }
        public bool Handled { get; set; }
    }

    public class Settings
    {
        public bool EnableFrameRateCounter { get; set; }
    }

    public class SilverlightHost
    {
        public Settings Settings { get; } = new Settings();
    }

    public class Application
    {
        public Application() => Current = this;

        public static Application Current { get; private set; }
        public SilverlightHost Host { get; } = new SilverlightHost();
        public UIElement RootVisual { get; set; }
        public IList ApplicationLifetimeObjects { get; } = new List<object>();
        public event EventHandler<ApplicationUnhandledExceptionEventArgs> UnhandledException;

        /// <summary>Runs what the user's touch started; an exception goes to UnhandledException, as on the phone.</summary>
        internal static void Run(Action action)
        {
            try { action(); }
            catch (Exception ex)
            {
                var args = new ApplicationUnhandledExceptionEventArgs(ex);
                Current?.UnhandledException?.Invoke(Current, args);
                if (!args.Handled) throw;
            }
        }

        /// <summary>Reads the XAML that the uri names ("/Assembly;component/Page.xaml") into the component.</summary>
        public static void LoadComponent(object component, Uri uri) =>
            Xaml.Load(component, Xaml.Read(component.GetType().Assembly, uri.OriginalString));
    }

    public class UIElement
    {
        public Visibility Visibility { get; set; }
    }

    public class FrameworkElement : UIElement
    {
        public string Name { get; set; }

        public object FindName(string name) => Xaml.Descendants(this).FirstOrDefault(e => e.Name == name);
    }

    /// <summary>Builds the controls of a XAML file.</summary>
    internal static class Xaml
    {
        private const string XNs = "http://schemas.microsoft.com/winfx/2006/xaml";

        internal static XElement Read(Assembly assembly, string path)
        {
            string name = path.Split('?')[0];
            name = name.Substring(name.IndexOf(";component/", StringComparison.Ordinal) is int i and >= 0 ? i + 11 : 0).TrimStart('/');
            using Stream stream = assembly.GetManifestResourceStream(name)
                                  ?? throw new InvalidOperationException("No XAML for " + path);
            return XElement.Load(stream);
        }

        internal static void Load(object root, XElement xaml)
        {
            Apply(root, root, xaml);
            foreach (var child in xaml.Elements())
            {
                if (child.Name.LocalName.EndsWith(".ApplicationLifetimeObjects"))
                    foreach (var item in child.Elements())
                        ((Application)root).ApplicationLifetimeObjects.Add(Create(root, item));
                else if (!child.Name.LocalName.Contains('.'))
                    Add(root, Create(root, child));
            }
        }

        private static object Create(object root, XElement xaml)
        {
            string ns = xaml.Name.NamespaceName.StartsWith("clr-namespace:")
                ? xaml.Name.NamespaceName.Substring(14).Split(';')[0]
                : "System.Windows.Controls";
            Type type = typeof(Application).Assembly.GetType(ns + "." + xaml.Name.LocalName)
                        ?? throw new InvalidOperationException("Unknown XAML element " + xaml.Name);
            object element = Activator.CreateInstance(type);
            Apply(root, element, xaml);
            foreach (var child in xaml.Elements().Where(c => !c.Name.LocalName.Contains('.')))
                Add(element, Create(root, child));
            return element;
        }

        private static void Apply(object root, object element, XElement xaml)
        {
            foreach (var attribute in xaml.Attributes())
            {
                string name = attribute.Name.LocalName, value = attribute.Value;
                if (attribute.Name.NamespaceName == XNs)
                {
                    if (name == "Name") ((FrameworkElement)element).Name = value;
                    continue;
                }
                // Attached properties and markup extensions, such as bindings or static resources,
                // are skipped, so the control keeps its default value, whereas Silverlight
                // resolves them.
                if (attribute.IsNamespaceDeclaration || name.Contains('.') || value.StartsWith("{")) continue;
                EventInfo ev = element.GetType().GetEvent(name);
                if (ev != null)
                {
                    MethodInfo handler = root.GetType().GetMethod(value, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic);
                    ev.AddEventHandler(element, Delegate.CreateDelegate(ev.EventHandlerType, root, handler));
                    continue;
                }
                PropertyInfo property = element.GetType().GetProperty(name);
                if (property == null || !property.CanWrite) continue;
                // Only string, object and enum properties are set, so a bool, number or other
                // typed value keeps its default, whereas Silverlight converts such text through
                // type converters.
                if (property.PropertyType == typeof(string) || property.PropertyType == typeof(object))
                    property.SetValue(element, value);
                else if (property.PropertyType.IsEnum)
                    property.SetValue(element, Enum.Parse(property.PropertyType, value));
            }
        }

        private static void Add(object parent, object child)
        {
            switch (parent)
            {
                // Children of any other kind of parent are dropped, such as items written inside a
                // ListBox, whereas Silverlight adds those to the list's Items.
                case Panel panel: panel.Children.Add((UIElement)child); break;
                case ContentControl control: control.Content = child; break;
                case UserControl control: control.Content = (UIElement)child; break;
            }
        }

        internal static IEnumerable<FrameworkElement> Descendants(object element)
        {
            if (element is FrameworkElement framework) yield return framework;
            IEnumerable children = element switch
            {
                Panel panel => panel.Children,
                ContentControl control => new[] { control.Content },
                UserControl control => new[] { control.Content },
                _ => Array.Empty<object>(),
            };
            foreach (object child in children)
                foreach (var found in Descendants(child))
                    yield return found;
        }
    }
}

namespace System.Windows.Controls
{
    public class Control : FrameworkElement
    {
        public event RoutedEventHandler GotFocus;

        /// <summary>The user's touch on the control: it takes the focus.</summary>
        public bool Focus()
        {
            // This always returns true and raises GotFocus on every call, whereas in Silverlight
            // Focus returns false when the control cannot take the focus.
            Application.Run(() => GotFocus?.Invoke(this, new RoutedEventArgs()));
            return true;
        }
    }

    public class ContentControl : Control
    {
        public object Content { get; set; }
    }

    public class UserControl : Control
    {
        public UIElement Content { get; set; }
    }

    public class Button : ContentControl
    {
        public event RoutedEventHandler Click;

        /// <summary>The user's tap on the button.</summary>
        public void PerformClick() => Application.Run(() => Click?.Invoke(this, new RoutedEventArgs()));
    }

    public class TextBox : Control
    {
        public string Text { get; set; } = "";
    }

    public class PasswordBox : Control
    {
        public string Password { get; set; } = "";
    }

    public class TextBlock : FrameworkElement
    {
        public string Text { get; set; } = "";
    }

    public class Panel : FrameworkElement
    {
        public Collection<UIElement> Children { get; } = new Collection<UIElement>();
    }

    public class StackPanel : Panel { }

    public class Grid : Panel { }

    public class SelectionChangedEventArgs : RoutedEventArgs { }

    public delegate void SelectionChangedEventHandler(object sender, SelectionChangedEventArgs e);

    public class ListBox : Control
    {
        private IEnumerable _itemsSource;
        private int _selectedIndex = -1;

        public List<object> Items { get; } = new List<object>();
        public string DisplayMemberPath { get; set; }
        public event SelectionChangedEventHandler SelectionChanged;

        public IEnumerable ItemsSource
        {
            get => _itemsSource;
            set
            {
                _itemsSource = value;
                Items.Clear();
                // The items are copied once, so later changes to an ObservableCollection do not
                // show in the list, whereas Silverlight follows the collection's change
                // notifications.
                if (value != null) Items.AddRange(value.Cast<object>());
                SelectedIndex = -1;
            }
        }

        /// <summary>
        /// SelectedItem is read-only here, whereas in Silverlight it can also be set to select an
        /// item.
        /// </summary>
        public object SelectedItem => _selectedIndex >= 0 ? Items[_selectedIndex] : null;

        public int SelectedIndex
        {
            get => _selectedIndex;
            set
            {
                if (value == _selectedIndex) return;
                _selectedIndex = value;
                Application.Run(() => SelectionChanged?.Invoke(this, new SelectionChangedEventArgs()));
            }
        }

        /// <summary>What the list shows for an item: its DisplayMemberPath property, else the item itself.</summary>
        public string Display(object item) =>
            Convert.ToString(string.IsNullOrEmpty(DisplayMemberPath) ? item : item.GetType().GetProperty(DisplayMemberPath)?.GetValue(item));
    }

    public class Page : UserControl
    {
        public System.Windows.Navigation.NavigationService NavigationService { get; internal set; }
        public System.Windows.Navigation.NavigationContext NavigationContext { get; internal set; }

        protected internal virtual void OnNavigatedTo(System.Windows.Navigation.NavigationEventArgs e) { }
    }
}

namespace System.Windows.Navigation
{
    public class NavigationEventArgs : EventArgs
    {
        public NavigationEventArgs(object content, Uri uri)
        {
            Content = content;
            Uri = uri;
        }

        public object Content { get; }
        public Uri Uri { get; }
    }

    public delegate void NavigatedEventHandler(object sender, NavigationEventArgs e);

    public class NavigationFailedEventArgs : EventArgs
    {
        public NavigationFailedEventArgs(Exception exception, Uri uri)
        {
            Exception = exception;
            Uri = uri;
        }

        public Exception Exception { get; }
        public Uri Uri { get; }
        public bool Handled { get; set; }
    }

    public delegate void NavigationFailedEventHandler(object sender, NavigationFailedEventArgs e);

    public sealed class NavigationContext
    {
        public IDictionary<string, string> QueryString { get; } = new Dictionary<string, string>();
    }

    public sealed class NavigationService
    {
        private readonly Microsoft.Phone.Controls.PhoneApplicationFrame _frame;

        internal NavigationService(Microsoft.Phone.Controls.PhoneApplicationFrame frame) => _frame = frame;

        public bool Navigate(Uri source) => _frame.Navigate(source);
    }
}

namespace Microsoft.Phone.Controls
{
    using System.Windows;
    using System.Windows.Navigation;

    public class PhoneApplicationPage : Page { }

    public class PhoneApplicationFrame : ContentControl
    {
        public event NavigatedEventHandler Navigated;
        public event NavigationFailedEventHandler NavigationFailed;

        /// <summary>Creates the page that the XAML path names (its x:Class) and shows it.</summary>
        public bool Navigate(Uri source)
        {
            try
            {
                Assembly app = Application.Current.GetType().Assembly;
                string type = (string)Xaml.Read(app, source.OriginalString).Attribute(XName.Get("Class", "http://schemas.microsoft.com/winfx/2006/xaml"));
                var page = (Page)Activator.CreateInstance(app.GetType(type, throwOnError: true));
                page.NavigationService = new NavigationService(this);
                page.NavigationContext = new NavigationContext();
                string[] parts = source.OriginalString.Split('?', 2);
                if (parts.Length == 2)
                    foreach (string pair in parts[1].Split('&', StringSplitOptions.RemoveEmptyEntries))
                    {
                        string[] kv = pair.Split('=', 2);
                        page.NavigationContext.QueryString[Uri.UnescapeDataString(kv[0])] = kv.Length > 1 ? Uri.UnescapeDataString(kv[1]) : "";
                    }
                Content = page;
                var e = new NavigationEventArgs(page, source);
                Navigated?.Invoke(this, e);
                page.OnNavigatedTo(e);
                return true;
            }
            catch (Exception ex)
            {
                var e = new NavigationFailedEventArgs(ex, source);
                NavigationFailed?.Invoke(this, e);
                if (!e.Handled) throw;
                return false;
            }
        }
    }
}

namespace Microsoft.Phone.Shell
{
    public class LaunchingEventArgs : EventArgs { }
    public class ActivatedEventArgs : EventArgs { }
    public class DeactivatedEventArgs : EventArgs { }
    public class ClosingEventArgs : EventArgs { }

    public class PhoneApplicationService
    {
        public PhoneApplicationService() => Current = this;

        public static PhoneApplicationService Current { get; private set; }
        public event EventHandler<LaunchingEventArgs> Launching;
        public event EventHandler<ActivatedEventArgs> Activated;
        public event EventHandler<DeactivatedEventArgs> Deactivated;
        public event EventHandler<ClosingEventArgs> Closing;

        /// <summary>The phone starts the app from the Start screen.</summary>
        public void Launch() => Launching?.Invoke(this, new LaunchingEventArgs());

        /// <summary>The user leaves the app with Back.</summary>
        public void Close() => Closing?.Invoke(this, new ClosingEventArgs());
    }
}
