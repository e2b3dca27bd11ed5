// Stand-in for the Visual Studio designer extensibility API (not its code): holds the services published in the designer's context.
using System;
using System.Collections.Generic;
namespace Microsoft.VisualStudio.DesignTools.Extensibility
{
    public class ServiceManager
    {
        private readonly Dictionary<Type, object> services = new Dictionary<Type, object>();

        public T GetService<T>() where T : class
        {
            object service;
            return this.services.TryGetValue(typeof(T), out service) ? (T)service : null;
        }

        public void Publish<T>(T service) where T : class
        {
            this.services[typeof(T)] = service;
        }
    }
}
