// Stand-in for WMI's scripting component (WbemScripting.SWbemLocator), which needs COM and a
// Windows machine to answer. A machine is a text file, <server>.txt, in the folder named by the
// environment variable WBEM_REPOSITORY: "[Class]" starts an instance of that class, each
// "Name=value" line under it is a property, "{a,b}" is an array of strings, an empty value is null.
using System;
using System.Collections.Generic;
using System.Dynamic;
using System.IO;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;

namespace WbemScripting
{
    [ProgId("WbemScripting.SWbemLocator")]
    public class SWbemLocator
    {
        public SWbemServices ConnectServer(string strServer, string strNamespace, string strUser = null, string strPassword = null, string strLocale = null)
        {
            string file = Path.Combine(Environment.GetEnvironmentVariable("WBEM_REPOSITORY") ?? "", strServer + ".txt");
            if (!File.Exists(file))
                throw new COMException("The RPC server is unavailable: " + strServer);
            return new SWbemServices(File.ReadAllLines(file));
        }
    }

    public class SWbemServices
    {
        private readonly List<SWbemObject> instances = new List<SWbemObject>();

        internal SWbemServices(string[] lines)
        {
            foreach (string line in lines)
            {
                string text = line.Trim();
                int equals = text.IndexOf('=');
                if (text.StartsWith("[") && text.EndsWith("]"))
                    instances.Add(new SWbemObject(text.Substring(1, text.Length - 2)));
                else if (equals > 0 && instances.Count > 0)
                {
                    string value = text.Substring(equals + 1);
                    instances[instances.Count - 1].Properties[text.Substring(0, equals)] =
                        value == "" ? null
                        : value.StartsWith("{") && value.EndsWith("}") ? value.Substring(1, value.Length - 2).Split(',')
                        : (object)value;
                }
            }
        }

        public List<SWbemObject> ExecQuery(string strQuery)
        {
            Match match = Regex.Match(strQuery.Trim(), @"^Select \* From (\w+)$", RegexOptions.IgnoreCase);
            if (!match.Success)
                throw new COMException("Invalid query: " + strQuery);
            return instances.FindAll(o => string.Equals(o.ClassName, match.Groups[1].Value, StringComparison.OrdinalIgnoreCase));
        }
    }

    public class SWbemObject : DynamicObject
    {
        internal readonly string ClassName;
        internal readonly Dictionary<string, object> Properties = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);

        internal SWbemObject(string className)
        {
            ClassName = className;
        }

        public override bool TryGetMember(GetMemberBinder binder, out object result)
        {
            return Properties.TryGetValue(binder.Name, out result);
        }
    }
}
