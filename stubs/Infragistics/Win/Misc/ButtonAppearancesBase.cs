// Stand-in for the vendor control library (not its code): base of a navigation bar button's settings, holding its normal, hot-tracked and pressed appearances.
using System;
using System.Runtime.Serialization;
using Infragistics.Shared;
using Infragistics.Shared.Serialization;

namespace Infragistics.Win.Misc
{
	[Serializable]
	public abstract class ButtonAppearancesBase : SubObjectBase
	{
		protected const int BUTTON_APPEARANCE_INDEX = 0;
		protected const int BUTTON_HOTTRACK_APPEARANCE_INDEX = 1;
		protected const int BUTTON_PRESSED_APPEARANCE_INDEX = 2;

		private static readonly string[] ButtonAppearanceNames = { "Appearance", "HotTrackAppearance", "PressedAppearance" };

		[NonSerialized]
		private UltraWinNavigationBar.ISubObjectOwner owner;

		protected AppearanceHolder[] appearanceHolder;

		internal ButtonAppearancesBase(UltraWinNavigationBar.ISubObjectOwner owner)
		{
			this.owner = owner;
		}

		protected ButtonAppearancesBase(SerializationInfo info, StreamingContext context)
		{
			foreach (SerializationEntry entry in info)
			{
				int index = Array.IndexOf(ButtonAppearanceNames, entry.Name);
				if (index < 0)
					continue;
				this.CreateAppearanceHolderArray(this.AppearancePropertyCount);
				this.appearanceHolder[index] = (AppearanceHolder)Utils.DeserializeProperty(entry, typeof(AppearanceHolder), null);
			}
		}

		internal abstract NavigationBarPropertyIds AppearancePropId { get; }
		internal abstract NavigationBarPropertyIds HotTrackAppearancePropId { get; }
		internal abstract NavigationBarPropertyIds PressedAppearancePropId { get; }

		protected internal virtual int AppearancePropertyCount
		{
			get { return ButtonAppearanceNames.Length; }
		}

		/// <summary>The navigation bar the settings belong to, or null while they are not attached.</summary>
		internal UltraNavigationBar Control
		{
			get { return this.owner == null ? null : this.owner.Control; }
		}

		protected void CreateAppearanceHolderArray(int count)
		{
			if (this.appearanceHolder == null)
				this.appearanceHolder = new AppearanceHolder[count];
			else if (this.appearanceHolder.Length < count)
				Array.Resize(ref this.appearanceHolder, count);
		}

		/// <summary>Returns the appearance at the index, creating it on first use.</summary>
		protected AppearanceBase GetAppearance(int index)
		{
			this.CreateAppearanceHolderArray(this.AppearancePropertyCount);
			if (this.appearanceHolder[index] == null)
				this.appearanceHolder[index] = new AppearanceHolder();
			if (this.appearanceHolder[index].Appearance == null)
				this.appearanceHolder[index].Appearance = new Appearance();
			return this.appearanceHolder[index].Appearance;
		}

		/// <summary>Stores the appearance at the index; true when it differs from the one held.</summary>
		protected bool SetAppearance(int index, AppearanceBase value)
		{
			this.CreateAppearanceHolderArray(this.AppearancePropertyCount);
			if (this.appearanceHolder[index] == null)
				this.appearanceHolder[index] = new AppearanceHolder();
			if (this.appearanceHolder[index].Appearance == value)
				return false;
			this.appearanceHolder[index].Appearance = value;
			return true;
		}

		protected bool GetHasAppearance(int index)
		{
			return this.appearanceHolder != null && index < this.appearanceHolder.Length
				&& this.appearanceHolder[index] != null && this.appearanceHolder[index].HasAppearance;
		}

		protected bool GetShouldSerializeAppearance(int index)
		{
			return this.appearanceHolder != null && index < this.appearanceHolder.Length
				&& this.appearanceHolder[index] != null && this.appearanceHolder[index].ShouldSerialize();
		}

		protected void ResetAppearance(int index)
		{
			if (this.appearanceHolder != null && index < this.appearanceHolder.Length && this.appearanceHolder[index] != null)
				this.appearanceHolder[index].Reset();
		}

		/// <summary>Resets the button appearances.</summary>
		protected void ResetHelper()
		{
			for (int i = 0; i < ButtonAppearanceNames.Length; i++)
				this.ResetAppearance(i);
		}

		/// <summary>True when a button appearance is to be persisted.</summary>
		protected bool ShouldSerializeHelper()
		{
			for (int i = 0; i < ButtonAppearanceNames.Length; i++)
				if (this.GetShouldSerializeAppearance(i))
					return true;
			return false;
		}

		/// <summary>Writes the button appearances that are to be persisted.</summary>
		protected void GetObjectDataHelper(SerializationInfo info, StreamingContext context)
		{
			for (int i = 0; i < ButtonAppearanceNames.Length; i++)
				if (this.GetShouldSerializeAppearance(i))
					Utils.SerializeProperty(info, ButtonAppearanceNames[i], this.appearanceHolder[i]);
		}
	}
}
