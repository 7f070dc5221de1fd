// Stand-in for the Dynamics NAV web services used by the project's programs and tests:
// the page operations on records kept in memory per company and page, as the XML elements the clients sent.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace NavService
{
    class PageStore
    {
        const string PageNs = "urn:microsoft-dynamics-schemas/page/";

        readonly Dictionary<string, List<XElement>> pages = new Dictionary<string, List<XElement>>(StringComparer.OrdinalIgnoreCase);
        readonly Dictionary<string, int> series = new Dictionary<string, int>(StringComparer.OrdinalIgnoreCase);
        readonly Dictionary<string, XElement> keys = new Dictionary<string, XElement>();
        int keyCount;

        public XElement Invoke(string company, string page, XElement call)
        {
            XNamespace ns = PageNs + page.ToLowerInvariant();
            if (call.Name.Namespace != ns)
                throw new NavFault("The element " + call.Name + " does not belong to page " + page + " (namespace " + ns + ").");
            string store = company + "/" + page;
            if (!pages.TryGetValue(store, out List<XElement> records))
                pages[store] = records = new List<XElement>();

            string operation = call.Name.LocalName;
            XElement result = new XElement(ns + (operation + "_Result"));
            switch (operation)
            {
                case "Create":
                    result.Add(Copy(Create(store, records, ns + page, Record(call))));
                    break;
                case "Update":
                    XElement record = Find(Value(Record(call), "Key"), records.Contains, page);
                    Merge(record, Record(call));
                    NewKey(record);
                    result.Add(Copy(record));
                    break;
                case "Read":
                    result.Add(records.Where(r => call.Elements().All(p => Value(r, p.Name.LocalName) == p.Value)).Take(1).Select(Copy));
                    break;
                case "ReadByRecId":
                    result.Add(records.Where(r => RecId(r) == Value(call, "recId")).Take(1).Select(Copy));
                    break;
                case "ReadMultiple":
                    result.Add(new XElement(ns + "ReadMultiple_Result", ReadMultiple(records, call).Select(Copy)));
                    break;
                case "IsUpdated":
                    result.Add(new XElement(ns + "IsUpdated_Result", Value(Lookup(Value(call, "Key"), page), "Key") != Value(call, "Key") ? "true" : "false"));
                    break;
                case "GetRecIdFromKey":
                    result.Add(new XElement(ns + "GetRecIdFromKey_Result", RecId(Lookup(Value(call, "Key"), page))));
                    break;
                default:
                    if (!operation.StartsWith("Delete_"))
                        throw new NavFault("Page " + page + " has no operation " + operation + ".");
                    result.Add(new XElement(ns + (operation + "_Result"), DeleteLine(records, operation.Substring(7), Value(call, operation.Substring(7) + "_Key"), page) ? "true" : "false"));
                    break;
            }
            return result;
        }

        XElement Create(string store, List<XElement> records, XName name, XElement sent)
        {
            XElement record = new XElement(name, new XElement(name.Namespace + "Key"));
            Merge(record, sent);
            string no = Value(record, "No");
            if (no == null)
            {
                int next = series.TryGetValue(store, out int last) ? last + 1 : 1001;
                while (records.Any(r => Value(r, "No") == next.ToString()))
                    next++;
                series[store] = next;
                Child(record, "Key").AddAfterSelf(new XElement(name.Namespace + "No", next.ToString()));
            }
            else if (records.Any(r => Value(r, "No") == no))
                throw new NavFault("The record in table " + name.LocalName + " already exists. Identification fields and values: No='" + no + "'");
            NewKey(record);
            records.Add(record);
            return record;
        }

        // Sent fields replace stored ones; new fields go after the field sent before them, so the class order stays.
        void Merge(XElement target, XElement sent)
        {
            XElement previous = Child(target, "Key");
            foreach (XElement field in sent.Elements().Where(f => f.Name.LocalName != "Key"))
            {
                XElement current = Child(target, field.Name.LocalName);
                if (current == null)
                {
                    current = new XElement(field.Name);
                    if (previous == null)
                        target.AddFirst(current);
                    else
                        previous.AddAfterSelf(current);
                }
                if (IsList(field) || IsList(current))
                    MergeLines(current, field);
                else
                    current.ReplaceNodes(field.Nodes());
                previous = current;
            }
        }

        // Lines are matched by Key (or Line_No); unmatched ones are appended with the next Line_No.
        void MergeLines(XElement list, XElement sent)
        {
            foreach (XElement line in sent.Elements())
            {
                string key = Value(line, "Key"), lineNo = Value(line, "Line_No");
                XElement current = !string.IsNullOrEmpty(key) ? Find(key, l => l.Parent == list, list.Name.LocalName)
                    : list.Elements().FirstOrDefault(l => lineNo != null && Value(l, "Line_No") == lineNo);
                if (current == null)
                {
                    current = new XElement(line.Name, new XElement(line.Name.Namespace + "Key"));
                    Merge(current, line);
                    if (Child(current, "Line_No") == null)
                    {
                        int last = list.Elements().Select(l => int.TryParse(Value(l, "Line_No"), out int n) ? n : 0).DefaultIfEmpty(0).Max();
                        Child(current, "Key").AddAfterSelf(new XElement(line.Name.Namespace + "Line_No", last + 10000));
                    }
                    list.Add(current);
                }
                else
                    Merge(current, line);
                NewKey(current);
            }
        }

        IEnumerable<XElement> ReadMultiple(List<XElement> records, XElement call)
        {
            var filters = call.Elements().Where(e => e.Name.LocalName == "filter").Select(f => new { Field = Value(f, "Field"), Criteria = Value(f, "Criteria") ?? "" }).Where(f => f.Criteria != "").ToList();
            string bookmark = Value(call, "bookmarkKey");
            int setSize = int.Parse(Value(call, "setSize") ?? "0", CultureInfo.InvariantCulture);
            IEnumerable<XElement> found = records;
            if (!string.IsNullOrEmpty(bookmark))
            {
                int at = records.FindIndex(r => Value(r, "Key") == bookmark);
                if (at < 0)
                    throw new NavFault("The bookmark key " + bookmark + " does not point at a record.");
                found = records.Skip(at + 1);
            }
            found = found.Where(r => filters.All(f => Matches(Value(r, f.Field) ?? "", f.Criteria)));
            return setSize > 0 ? found.Take(setSize) : found;
        }

        bool DeleteLine(List<XElement> records, string listName, string key, string page)
        {
            Func<XElement, bool> belongs = l => l.Parent?.Name.LocalName == listName && records.Contains(l.Parent.Parent);
            if (key == null || !keys.TryGetValue(key, out XElement line) || !belongs(line))
                return false;
            Find(key, belongs, page);
            XElement record = line.Parent.Parent;
            line.Remove();
            NewKey(record);
            return true;
        }

        // A key names one record or line; an older key of it means someone changed it since.
        XElement Find(string key, Func<XElement, bool> belongs, string page)
        {
            XElement found = Lookup(key, page);
            if (!belongs(found))
                throw new NavFault("The record with Key " + key + " does not exist on " + page + ".");
            if (Value(found, "Key") != key)
                throw new NavFault("Another user has modified the record for this " + page + " after you retrieved it from the database.");
            return found;
        }

        XElement Lookup(string key, string page)
        {
            if (string.IsNullOrEmpty(key))
                throw new NavFault("The Key of the record must be given.");
            if (!keys.TryGetValue(key, out XElement found))
                throw new NavFault("The record with Key " + key + " does not exist on " + page + ".");
            return found;
        }

        void NewKey(XElement element)
        {
            keyCount++;
            string key = keyCount + ";" + Convert.ToBase64String(Encoding.UTF8.GetBytes(element.Name.LocalName + ":" + keyCount)) + ";";
            Child(element, "Key").Value = key;
            keys[key] = element;
        }

        static string RecId(XElement element)
        {
            if (element.Parent?.Parent != null)
                return RecId(element.Parent.Parent) + "," + Value(element, "Line_No");
            XElement id = Child(element, "No") ?? element.Elements().FirstOrDefault(e => e.Name.LocalName != "Key");
            return element.Name.LocalName + ": " + id?.Value;
        }

        // NAV-style criteria: a|b alternatives, a..b ranges, * and ? wildcards, <> <= >= < > comparisons, @ ignores case, '' is blank.
        static bool Matches(string value, string criteria)
        {
            foreach (string alternative in criteria.Split('|').Select(a => a.Trim()))
            {
                string c = alternative;
                bool ignoreCase = c.StartsWith("@");
                if (ignoreCase)
                    c = c.Substring(1);
                int range = c.IndexOf("..", StringComparison.Ordinal);
                bool match;
                if (range >= 0)
                    match = (range == 0 || Compare(value, c.Substring(0, range), ignoreCase) >= 0)
                        && (range + 2 == c.Length || Compare(value, c.Substring(range + 2), ignoreCase) <= 0);
                else if (c.StartsWith("<>"))
                    match = Compare(value, c.Substring(2), ignoreCase) != 0;
                else if (c.StartsWith("<=") || c.StartsWith(">="))
                    match = Compare(value, c.Substring(2), ignoreCase) * (c[0] == '<' ? -1 : 1) >= 0;
                else if (c.StartsWith("<") || c.StartsWith(">"))
                    match = Compare(value, c.Substring(1), ignoreCase) * (c[0] == '<' ? -1 : 1) > 0;
                else if (c.IndexOfAny(new[] { '*', '?' }) >= 0)
                    match = Regex.IsMatch(value, "^" + Regex.Escape(c).Replace("\\*", ".*").Replace("\\?", ".") + "$", ignoreCase ? RegexOptions.IgnoreCase : RegexOptions.None);
                else
                    match = Compare(value, c, ignoreCase) == 0;
                if (match)
                    return true;
            }
            return false;
        }

        static int Compare(string value, string bound, bool ignoreCase)
        {
            bound = bound.Trim('\'');
            if (decimal.TryParse(value, NumberStyles.Number, CultureInfo.InvariantCulture, out decimal a)
                && decimal.TryParse(bound, NumberStyles.Number, CultureInfo.InvariantCulture, out decimal b))
                return a.CompareTo(b);
            return string.Compare(value, bound, ignoreCase ? StringComparison.OrdinalIgnoreCase : StringComparison.Ordinal);
        }

        static bool IsList(XElement element) => element.Elements().Any(e => e.HasElements);

        static XElement Record(XElement call) => call.Elements().FirstOrDefault() ?? throw new NavFault("The " + call.Name.LocalName + " request carries no record.");

        static XElement Child(XElement element, string name) => element.Elements().FirstOrDefault(e => e.Name.LocalName == name);

        static string Value(XElement element, string name) => Child(element, name)?.Value;

        static XElement Copy(XElement element) => new XElement(element);
    }
}
