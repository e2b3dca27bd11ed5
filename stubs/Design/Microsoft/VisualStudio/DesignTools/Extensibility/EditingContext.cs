// Stand-in for the Visual Studio designer extensibility API (not its code): the designer's context: its context items (such as the selection) and services.
namespace Microsoft.VisualStudio.DesignTools.Extensibility
{
    public class EditingContext
    {
        private readonly ContextItemManager items = new ContextItemManager();
        private readonly ServiceManager services = new ServiceManager();

        public ContextItemManager Items
        {
            get { return this.items; }
        }

        public ServiceManager Services
        {
            get { return this.services; }
        }
    }
}
