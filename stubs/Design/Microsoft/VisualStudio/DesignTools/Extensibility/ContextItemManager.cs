// Stand-in for the Visual Studio designer extensibility API (not its code): holds the context items (such as the selection) and tells subscribers when one is set.
using System;
using System.Collections.Generic;
namespace Microsoft.VisualStudio.DesignTools.Extensibility
{
    public class ContextItemManager
    {
        private readonly Dictionary<Type, object> values = new Dictionary<Type, object>();
        private readonly Dictionary<Type, Delegate> callbacks = new Dictionary<Type, Delegate>();

        /// <summary>The item set for T; the first read of one not set yet sets a new (empty) one.</summary>
        public T GetValue<T>() where T : class, new()
        {
            object value;
            if (!this.values.TryGetValue(typeof(T), out value))
                this.values[typeof(T)] = value = new T();
            return (T)value;
        }

        public void SetValue<T>(T value) where T : class
        {
            this.values[typeof(T)] = value;
            Delegate callback;
            if (this.callbacks.TryGetValue(typeof(T), out callback) && callback != null)
                ((Action<T>)callback)(value);
        }

        public void Subscribe<T>(Action<T> callback) where T : class
        {
            Delegate existing;
            this.callbacks.TryGetValue(typeof(T), out existing);
            this.callbacks[typeof(T)] = Delegate.Combine(existing, callback);
        }

        public void Unsubscribe<T>(Action<T> callback) where T : class
        {
            Delegate existing;
            if (this.callbacks.TryGetValue(typeof(T), out existing))
                this.callbacks[typeof(T)] = Delegate.Remove(existing, callback);
        }
    }
}
