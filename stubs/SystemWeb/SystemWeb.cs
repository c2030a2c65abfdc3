// Stand-in for what IIS's System.Web gave the web service (ServeiWeb): the site's own Web.config
// through WebConfigurationManager, and the namespaces its using lines name; and for WCF's
// ServiceBehaviorAttribute, which the served System.ServiceModel.Primitives lacks.
using System.Configuration;
using System.IO;

namespace System.Web.Configuration
{
    public static class WebConfigurationManager
    {
        /// <summary>The Web.config at the root of the site, which is the folder the service runs from.</summary>
        public static System.Configuration.Configuration OpenWebConfiguration(string path)
        {
            var map = new ExeConfigurationFileMap { ExeConfigFilename = Path.Combine(AppContext.BaseDirectory, "Web.config") };
            return ConfigurationManager.OpenMappedExeConfiguration(map, ConfigurationUserLevel.None);
        }
    }
}

namespace System.ServiceModel
{
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ServiceBehaviorAttribute : Attribute
    {
        public string Namespace { get; set; }
    }
}

// The service names these namespaces in its using lines and uses nothing in them.
namespace System.Web.UI { internal static class Namespace { } }
namespace System.Web.UI.HtmlControls { internal static class Namespace { } }
namespace System.Web.UI.WebControls { internal static class Namespace { } }
namespace System.Web.UI.WebControls.WebParts { internal static class Namespace { } }
