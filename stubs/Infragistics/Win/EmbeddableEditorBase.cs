// Stand-in for the vendor control library (not its code): the base of the editors embedded in grid cells, tree nodes and headers.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public abstract class EmbeddableEditorBase
	{
		/// <summary>What an editor is asked to size (its owner and the owner's context).</summary>
		public struct EditorSizeInfo
		{
			public EditorSizeInfo(EmbeddableEditorOwnerBase owner, object ownerContext)
			{
				this.Owner = owner;
				this.OwnerContext = ownerContext;
			}

			public EmbeddableEditorOwnerBase Owner { get; private set; }
			public object OwnerContext { get; private set; }
		}

		protected EmbeddableEditorBase()
		{
		}

		/// <summary>The owner asked for settings when a control hosts the editor without its own.</summary>
		protected EmbeddableEditorBase(EmbeddableEditorOwnerBase defaultOwner)
		{
			this.DefaultOwner = defaultOwner;
		}

		public EmbeddableEditorOwnerBase DefaultOwner { get; private set; }

		/// <summary>The stand-in editors take every type.</summary>
		public virtual bool CanEditType(Type type)
		{
			return true;
		}

		public virtual bool CanRenderType(Type type)
		{
			return true;
		}

		public bool IsInEditMode
		{
			get { return this.ElementBeingEdited != null; }
		}

		public EmbeddableUIElementBase ElementBeingEdited { get; protected set; }

		/// <summary>Edits the value of the element's owner context (a host such as a grid cell calls it); OnAfterEnterEditMode then shows the editor's own editing parts.</summary>
		public bool EnterEditMode(EmbeddableUIElementBase element)
		{
			if (element == null || this.IsInEditMode)
				return false;
			this.ElementBeingEdited = element;
			this.OnAfterEnterEditMode();
			return true;
		}

		/// <summary>Ends edit mode (the host reads Value first where it applies the changes); OnAfterExitEditMode takes the editing parts away.</summary>
		public bool ExitEditMode(bool forceExit, bool applyChanges)
		{
			if (!this.IsInEditMode)
				return true;
			this.ElementBeingEdited = null;
			this.OnAfterExitEditMode();
			return true;
		}

		protected virtual void OnAfterEnterEditMode()
		{
		}

		protected virtual void OnAfterExitEditMode()
		{
		}

		/// <summary>The selection in the text being edited (kept as set).</summary>
		public virtual int SelectionStart { get; set; }
		public virtual int SelectionLength { get; set; }
		public virtual string SelectedText { get; set; }

		public virtual bool Focused
		{
			get { return false; }
		}

		public virtual bool CanFocus
		{
			get { return true; }
		}

		public virtual bool IsValid
		{
			get { return true; }
		}

		private object value;
		private System.Func<object> hostValueGetter;
		private System.Action<object> hostValueSetter;

		/// <summary>The control that hosts the editor as its own (null for an editor of cells or nodes).</summary>
		internal Control HostControl { get; private set; }

		/// <summary>Makes the editor the control's own: its Value is then the control's value.</summary>
		internal void Host(Control control, System.Func<object> getValue, System.Action<object> setValue)
		{
			this.HostControl = control;
			this.hostValueGetter = getValue;
			this.hostValueSetter = setValue;
		}

		/// <summary>The value edited (the host control's value for a control's own editor; otherwise kept as set).</summary>
		public virtual object Value
		{
			get { return this.hostValueGetter != null ? this.hostValueGetter() : this.value; }
			set
			{
				if (this.hostValueSetter != null)
					this.hostValueSetter(value);
				else
					this.value = value;
			}
		}

		public virtual string CurrentEditText
		{
			get { return this.Value != null ? this.Value.ToString() : string.Empty; }
		}

		public virtual bool Focus()
		{
			return false;
		}

		public virtual bool IsInputKey(Keys keyData)
		{
			return false;
		}

		/// <summary>The stand-in editors draw no element of their own: null, and the host draws the value as text.</summary>
		public virtual EmbeddableUIElementBase GetEmbeddableElement(UIElement parentElement, EmbeddableEditorOwnerBase owner, object ownerContext, bool includeEditElements, bool reserveSpaceForEditElements, bool drawOuterBorders, bool isToolTip, EmbeddableUIElementBase previousElement)
		{
			return null;
		}

		public virtual Type GetEmbeddableElementType()
		{
			return null;
		}

		public virtual EmbeddableEditorBase Clone(EmbeddableEditorOwnerBase defaultOwner)
		{
			return (EmbeddableEditorBase)this.MemberwiseClone();
		}

		/// <summary>Empty: the host then uses its own size.</summary>
		protected virtual Size GetSize(ref EditorSizeInfo sizeInfo)
		{
			return Size.Empty;
		}

		/// <summary>The size the editor asks for the owner's context (for hosts).</summary>
		internal Size GetSizeFor(EmbeddableEditorOwnerBase owner, object ownerContext)
		{
			EditorSizeInfo sizeInfo = new EditorSizeInfo(owner, ownerContext);
			return this.GetSize(ref sizeInfo);
		}
		/// <summary>Converts values between the owner (the cell) and the editor (e.g. a check state and the string a column keeps).</summary>
		public IEditorDataFilter DataFilter { get; set; }
	}
}
