/*
 * Combo boxes that list the tab group settings or tab settings held by an UltraTabbedMdiManager,
 * its groups and, for tab settings, its tabs, so one of them can be picked. A base combo
 * subscribes to the manager's PropertyChanged event and keeps a dirty flag. Assigning a manager or
 * getting a relevant notification marks the list dirty. When dirty, the list is rebuilt on
 * dropdown, key press or focus entry. Each rebuild reuses the old wrapper objects, restores the
 * selection by matching its owner and otherwise selects the first item; the Settings setters
 * rebuild unconditionally and then select the item wrapping the given settings.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabbedMdi;
using Infragistics.Win;
using Infragistics.Shared;

namespace TabbedMdiManager_Basic_Features
{
    /// <summary>
    /// Base combo whose RefreshList and OnManagerPropertyChanged do nothing; subclasses supply both
    /// to build the list and decide when it goes stale.
    /// </summary>
    public class SettingsCombo : ComboBox
    {
        /// <summary>
        /// While non-null, this manager's PropertyChanged event is subscribed to
        /// OnManagerPropertyChanged.
        /// </summary>
        private UltraTabbedMdiManager manager;
        /// <summary>
        /// Starts true so the first VerifyListContents call builds the list.
        /// </summary>
        private bool isListDirty = true;

        /// <summary>
        /// Protected, so only subclasses can create the combo.
        /// </summary>
        protected SettingsCombo()
        {
        }

        public UltraTabbedMdiManager Manager
        {
            get { return this.manager; }
            set
            {
                // Reassigning the same manager returns here, which keeps the handler from being
                // subscribed twice.
                if (this.manager == value)
                    return;

                // Unsubscribe from the old manager first so it stops raising notifications into
                // this combo.
                this.UnhookManager();

                this.manager = value;
                // The list now describes the old manager, so it is marked for rebuilding on the
                // next verify.
                this.IsListDirty = true;

                this.HookManager();
            }
        }

        /// <summary>
        /// VerifyListContents reads and writes the backing field directly, so an override of this
        /// property is not consulted there.
        /// </summary>
        protected virtual bool IsListDirty
        {
            get { return this.isListDirty; }
            set { this.isListDirty = value; }
        }

        #region Manager Hooking

        private void UnhookManager()
        {
            // A null manager has no handler to remove.
            if (this.manager == null)
                return;

            this.manager.PropertyChanged -= new PropertyChangedEventHandler(this.OnManagerPropertyChanged);
        }

        private void HookManager()
        {
            if (this.manager == null)
                return;

            this.manager.PropertyChanged += new PropertyChangedEventHandler(this.OnManagerPropertyChanged);
        }

        protected override void Dispose(bool disposing)
        {
            // The handler is removed only on explicit disposal, not when called from a finalizer.
            if (disposing)
                this.UnhookManager();

            base.Dispose(disposing);
        }

        /// <summary>
        /// The base ignores every notification; subclasses decide which changes make the list
        /// dirty.
        /// </summary>
        protected virtual void OnManagerPropertyChanged(object sender, Infragistics.Win.PropertyChangedEventArgs e)
        {
        }

        #endregion // Manager Hooking

        #region Base Class Overrides

        /// <summary>
        /// Overridden. Called when the dropdown is being shown.
        /// </summary>
        /// <param name="e"></param>
        protected override void OnDropDown(EventArgs e)
        {
            // Rebuilding before the base call lets the dropdown show current items.
            this.VerifyListContents();

            base.OnDropDown(e);
        }

        /// <summary>
        /// Overridden. Called when a key is hit.
        /// </summary>
        /// <param name="e"></param>
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            // Typing can select items, so the list is brought up to date first.
            this.VerifyListContents();

            base.OnKeyPress(e);
        }

        /// <summary>
        /// Overridden. Called when this control alerts that it's getting the focus.
        /// </summary>
        /// <param name="e"></param>
        protected override void OnEnter(EventArgs e)
        {
            this.VerifyListContents();

            base.OnEnter(e);
        }

        #endregion // Base Class Overrides

        #region List Maintenance

        /// <summary>
        /// Makes sure the list is up-to-date by calling RefreshList as necessary.
        /// </summary>
        protected virtual void VerifyListContents()
        {
            // A clean list is left alone, so repeated dropdowns and key presses cost nothing.
            if (!this.isListDirty)
                return;

            this.RefreshList();

            // The flag is cleared only after RefreshList returns, so if it throws the list stays
            // dirty and the next trigger retries.
            this.isListDirty = false;
        }

        /// <summary>
        /// Refreshes the list based on the state of the underlying UltraTabbedMdiManager object.
        /// </summary>
        protected virtual void RefreshList() { }

        #endregion // List Maintenance
    }

    #region TabGroupSettingsCombo Class

    /// <summary>
    /// Displays tab group settings in a combo.
    /// </summary>
    public class TabGroupSettingsCombo : SettingsCombo
    {
        public TabGroupSettingsCombo()
        {
        }

        #region VerifyTabGroupSettings

        /// <summary>
        /// Makes sure the group settings are up-to-date.
        /// </summary>
        private void VerifyTabGroupSettings()
        {
            // Without a manager the list is emptied and there is no selection.
            if (null == this.Manager)
            {
                this.Items.Clear();
                return;
            }

            TabGroupSettingsWrapper prevSelectedItem = this.SelectedItem as TabGroupSettingsWrapper;
            // The owner, not the wrapper, identifies the selection, because wrappers are
            // re-initialized below with possibly different owners.
            object prevSelectedItemOwner = null != prevSelectedItem ? prevSelectedItem.Owner : null;

            int oldItemsCount = this.Items.Count;
            TabGroupSettingsWrapper[] oldWrappers = null;

            if (oldItemsCount > 0)
            {
                oldWrappers = new TabGroupSettingsWrapper[oldItemsCount];
                // Old items are copied into an array so CreateGroupWrapper can reuse them; this
                // cast copy expects every item to be a TabGroupSettingsWrapper.
                this.Items.CopyTo(oldWrappers, 0);
                this.Items.Clear();
            }

            // The manager-wide settings always come first; with two groups the list becomes three
            // items, manager at index 0 and groups at 1 and 2.
            this.Items.Add(CreateGroupWrapper(this.Manager, this.Manager.TabGroupSettings, oldWrappers));

            foreach (MdiTabGroup group in this.Manager.TabGroups)
                this.Items.Add(CreateGroupWrapper(group, group.Settings, oldWrappers));

            // Make sure we get rid of references to disposed objects.
            // 
            prevSelectedItem = null;

            if (null != prevSelectedItemOwner)
            {
                // Owners are compared as objects, so the first item whose owner is the very same
                // manager or group becomes the selection again.
                foreach (TabGroupSettingsWrapper wrapper in this.Items)
                {
                    if (null != wrapper && wrapper.Owner == prevSelectedItemOwner)
                    {
                        prevSelectedItem = wrapper;
                        break;
                    }
                }
            }

            // If the previously selected tab is gone, select the first one in the list.
            // 
            if (null == prevSelectedItem && this.Items.Count > 0)
                this.SelectedIndex = 0;
            else
                this.SelectedItem = prevSelectedItem;
        }

        #endregion // VerifyTabGroupSettings

        #region CreateGroupWrapper

        /// <summary>
        /// Takes the first non-null old wrapper, re-initializes it with the new owner and settings
        /// and nulls its slot so it is never handed out twice; for example, three old wrappers and
        /// four new items reuse the three in order and create one new wrapper.
        /// </summary>
        private static TabGroupSettingsWrapper CreateGroupWrapper(object owner, MdiTabGroupSettings settings, TabGroupSettingsWrapper[] oldWrappers)
        {
            if (null != oldWrappers)
            {
                for (int i = 0; i < oldWrappers.Length; i++)
                {
                    TabGroupSettingsWrapper wrapper = oldWrappers[i];
                    if (null != wrapper)
                    {
                        wrapper.Initialize(owner, settings);
                        oldWrappers[i] = null;
                        return wrapper;
                    }
                }
            }

            return new TabGroupSettingsWrapper(owner, settings);
        }

        #endregion // CreateGroupWrapper

        #region OnManagerPropertyChanged

        /// <summary>
        /// Overridden. Called when a property has changed on the UltraTabbedMdiManager.
        /// </summary>
        protected override void OnManagerPropertyChanged(object sender, Infragistics.Win.PropertyChangedEventArgs e)
        {
            // An already dirty list will be rebuilt anyway, so further notifications are ignored.
            if (this.IsListDirty)
                return;

            PropChangeInfo info = e.ChangeInfo.FindTrigger(null);

            // Only a change whose trigger id is TabGroups marks the list dirty; other manager
            // property changes leave it as is.
            if (info.PropId is TabbedMdiPropertyIds && (TabbedMdiPropertyIds)info.PropId == TabbedMdiPropertyIds.TabGroups)
                this.IsListDirty = true;
        }

        #endregion // OnManagerPropertyChanged

        #region RefreshList

        /// <summary>
        /// Overridden. Refreshes the tab settings.
        /// </summary>
        protected override void RefreshList()
        {
            this.VerifyTabGroupSettings();
        }

        #endregion // RefreshList

        #region Settings

        /// <summary>
        /// Gets or sets the tab settings to be exposed by this combo.
        /// </summary>
        public MdiTabGroupSettings Settings
        {
            get
            {
                // Null when nothing is selected.
                TabGroupSettingsWrapper wrapper = this.SelectedItem as TabGroupSettingsWrapper;

                if (null != wrapper)
                    return wrapper.Settings;

                return null;
            }
            set
            {
                // Rebuilds whether or not the list is dirty; the dirty flag itself is not changed
                // here.
                this.VerifyTabGroupSettings();

                // If the current selection already wraps this settings object, nothing changes.
                if (this.Settings == value)
                    return;

                int itemsCount = this.Items.Count;

                // The first item whose wrapper holds the given settings is selected.
                for (int i = 0; i < itemsCount; i++)
                {
                    TabGroupSettingsWrapper wrapper = this.Items[i] as TabGroupSettingsWrapper;

                    if (null != wrapper && wrapper.Settings == value)
                    {
                        this.SelectedIndex = i;
                        return;
                    }
                }

                // No match, for example a settings object not owned by this manager, leaves
                // nothing selected.
                this.SelectedIndex = -1;
            }
        }

        #endregion // Settings
    }

    #endregion // TabGroupSettingsCombo Class

    #region TabSettingsCombo Class

    /// <summary>
    /// Displays tab settings in a combo.
    /// </summary>
    public class TabSettingsCombo : SettingsCombo
    {
        public TabSettingsCombo()
        {
        }

        #region VerifyTabSettings

        /// <summary>
        /// Makes sure the tab settings are up-to-date.
        /// </summary>
        private void VerifyTabSettings()
        {
            // Without a manager the list is emptied and there is no selection.
            if (null == this.Manager)
            {
                this.Items.Clear();
                return;
            }

            TabSettingsWrapper prevSelectedItem = this.SelectedItem as TabSettingsWrapper;
            // Owner is kept because wrappers are re-initialized below and may end up with other
            // owners.
            object prevSelectedItemOwner = null != prevSelectedItem ? prevSelectedItem.Owner : null;

            int oldItemsCount = this.Items.Count;
            TabSettingsWrapper[] oldWrappers = null;

            if (oldItemsCount > 0)
            {
                oldWrappers = new TabSettingsWrapper[oldItemsCount];
                // Old items are copied out for reuse by CreateTabWrapper; the copy expects every
                // item to be a TabSettingsWrapper.
                this.Items.CopyTo(oldWrappers, 0);
                this.Items.Clear();
            }

            // Order is manager, then for each group its tab settings followed by its tabs'
            // settings; a manager with one group of two tabs yields four items.
            this.Items.Add(CreateTabWrapper(this.Manager, this.Manager.TabSettings, oldWrappers));

            foreach (MdiTabGroup group in this.Manager.TabGroups)
            {
                this.Items.Add(CreateTabWrapper(group, group.TabSettings, oldWrappers));

                foreach (MdiTab tab in group.Tabs)
                    this.Items.Add(CreateTabWrapper(tab, tab.Settings, oldWrappers));
            }

            // Make sure we get rid of references to disposed objects.
            // 
            prevSelectedItem = null;

            if (null != prevSelectedItemOwner)
            {
                // Reference match on owner restores the selection to the same manager, group or
                // tab if it still exists.
                foreach (TabSettingsWrapper wrapper in this.Items)
                {
                    if (null != wrapper && wrapper.Owner == prevSelectedItemOwner)
                    {
                        prevSelectedItem = wrapper;
                        break;
                    }
                }
            }

            // If the previously selected tab is gone, select the first one in the list.
            // 
            if (null == prevSelectedItem && this.Items.Count > 0)
                this.SelectedIndex = 0;
            else
                this.SelectedItem = prevSelectedItem;
        }

        #endregion // VerifyTabSettings

        #region CreateTabWrapper

        /// <summary>
        /// Reuses the first non-null old wrapper and nulls its slot, creating a new wrapper only
        /// once old ones run out.
        /// </summary>
        private static TabSettingsWrapper CreateTabWrapper(object owner, MdiTabSettings settings, TabSettingsWrapper[] oldWrappers)
        {
            if (null != oldWrappers)
            {
                for (int i = 0; i < oldWrappers.Length; i++)
                {
                    TabSettingsWrapper wrapper = oldWrappers[i];
                    if (null != wrapper)
                    {
                        wrapper.Initialize(owner, settings);
                        oldWrappers[i] = null;
                        return wrapper;
                    }
                }
            }

            return new TabSettingsWrapper(owner, settings);
        }

        #endregion // CreateTabWrapper

        #region OnManagerPropertyChanged

        /// <summary>
        /// Overridden. Called when a property has changed on the UltraTabbedMdiManager.
        /// </summary>
        protected override void OnManagerPropertyChanged(object sender, Infragistics.Win.PropertyChangedEventArgs e)
        {
            // Already dirty, so there is nothing more to record.
            if (this.IsListDirty)
                return;

            PropChangeInfo info = e.ChangeInfo.FindTrigger(null);

            // Only a change whose trigger id is Tabs marks this list dirty.
            if (info.PropId is TabbedMdiPropertyIds && (TabbedMdiPropertyIds)info.PropId == TabbedMdiPropertyIds.Tabs)
                this.IsListDirty = true;
        }

        #endregion // OnManagerPropertyChanged

        #region RefreshList

        /// <summary>
        /// Overridden. Refreshes the tab settings.
        /// </summary>
        protected override void RefreshList()
        {
            this.VerifyTabSettings();
        }

        #endregion // RefreshList

        #region Settings

        /// <summary>
        /// Gets or sets the tab settings to be exposed by this combo.
        /// </summary>
        public MdiTabSettings Settings
        {
            get
            {
                // Null when nothing is selected.
                TabSettingsWrapper wrapper = this.SelectedItem as TabSettingsWrapper;

                if (null != wrapper)
                    return wrapper.Settings;

                return null;
            }
            set
            {
                // Rebuilds unconditionally before matching, without touching the dirty flag.
                this.VerifyTabSettings();

                if (this.Settings == value)
                    return;

                int itemsCount = this.Items.Count;

                for (int i = 0; i < itemsCount; i++)
                {
                    TabSettingsWrapper wrapper = this.Items[i] as TabSettingsWrapper;

                    // The first item wrapping the given settings becomes selected.
                    if (null != wrapper && wrapper.Settings == value)
                    {
                        this.SelectedIndex = i;
                        return;
                    }
                }

                // No match clears the selection.
                this.SelectedIndex = -1;
            }
        }

        #endregion // Settings
    }

    #endregion // TabSettingsCombo Class
}
