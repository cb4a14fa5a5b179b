// Stand-in for the control suite's shared base types (Infragistics.Shared): keyed sub-objects and the
// resource customizer that the project uses to translate the suite's own UI strings (stored, not shown).
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Shared
{
    /// <summary>An object that belongs to a control and carries a Tag.</summary>
    public abstract class SubObjectBase
    {
        public object Tag { get; set; }
    }

    /// <summary>A sub-object found by its Key in its collection.</summary>
    public abstract class KeyedSubObjectBase : SubObjectBase
    {
        private string key;
        protected KeyedSubObjectBase() { }
        protected KeyedSubObjectBase(string key) { this.key = key; }
        public virtual string Key { get { return key; } set { key = value; } }
        public override string ToString() { return key ?? base.ToString(); }
    }

    /// <summary>
    /// Ordered list of keyed items: by index, by key (case-insensitive), Exists, Add/AddRange/Remove.
    /// Enumeration works on a snapshot, so callers may remove items while they loop.
    /// </summary>
    public class KeyedSubObjectsCollectionBase<T> : IEnumerable<T> where T : KeyedSubObjectBase
    {
        protected readonly List<T> List = new List<T>();

        public int Count { get { return List.Count; } }

        public T this[int index] { get { return List[index]; } }

        public T this[string key]
        {
            get
            {
                int i = IndexOf(key);
                if (i < 0) throw new ArgumentException("Key not found: " + key, "key");
                return List[i];
            }
        }

        public int IndexOf(string key)
        {
            for (int i = 0; i < List.Count; i++)
                if (string.Equals(List[i].Key, key, StringComparison.OrdinalIgnoreCase)) return i;
            return -1;
        }

        public int IndexOf(T item) { return List.IndexOf(item); }
        public bool Exists(string key) { return IndexOf(key) >= 0; }
        public bool Contains(T item) { return List.Contains(item); }

        public virtual int Add(T item) { List.Add(item); OnAdded(item); return List.Count - 1; }
        public void AddRange(IEnumerable<T> items) { foreach (var it in items) Add(it); }
        public virtual void Remove(T item) { if (List.Remove(item)) OnRemoved(item); }
        public void RemoveAt(int index) { Remove(List[index]); }
        public virtual void Clear() { foreach (var it in List.ToArray()) Remove(it); }

        protected virtual void OnAdded(T item) { }
        protected virtual void OnRemoved(T item) { }

        public T[] ToArray() { return List.ToArray(); }
        IEnumerator<T> IEnumerable<T>.GetEnumerator() { return ((IEnumerable<T>)List.ToArray()).GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return List.ToArray().GetEnumerator(); }
    }

    /// <summary>Holds the customized (translated) texts of the suite's own UI strings.</summary>
    public class ResourceCustomizer
    {
        private readonly Dictionary<string, string> strings = new Dictionary<string, string>(StringComparer.Ordinal);

        public void SetCustomizedString(string resourceName, string customizedText)
        {
            if (resourceName == null) throw new ArgumentNullException("resourceName");
            if (customizedText == null) strings.Remove(resourceName); else strings[resourceName] = customizedText;
        }

        public string GetCustomizedString(string resourceName)
        {
            string s;
            return resourceName != null && strings.TryGetValue(resourceName, out s) ? s : null;
        }

        public void ResetAllCustomizedStrings() { strings.Clear(); }
    }

    /// <summary>The shared strings' customizer.</summary>
    public static class Resources
    {
        private static readonly ResourceCustomizer customizer = new ResourceCustomizer();
        public static ResourceCustomizer Customizer { get { return customizer; } }
    }
}
