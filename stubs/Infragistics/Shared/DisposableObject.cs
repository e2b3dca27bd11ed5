// Stand-in for the vendor control library (not its code): a disposable object base with an OnDispose hook.
using System;

namespace Infragistics.Shared
{
	[Serializable]
	public abstract class DisposableObject : IDisposable
	{
		public bool Disposed { get; private set; }

		public void Dispose()
		{
			if (this.Disposed)
				return;
			this.Disposed = true;
			this.OnDispose();
		}

		protected virtual void OnDispose()
		{
		}

		/// <summary>True when the type's assembly carries the same public key token as this library. This stand-in library
		/// is not signed with the vendor's key, so it shares a key with nothing but itself and the callers' checks stay in force.</summary>
		public static bool HasSamePublicKey(Type type)
		{
			return type != null && (type.Assembly == typeof(DisposableObject).Assembly || HasSamePublicKey(type.Assembly.GetName()));
		}

		/// <summary>True when the assembly carries the same public key token as this library.</summary>
		public static bool HasSamePublicKey(System.Reflection.Assembly assembly)
		{
			return assembly != null && HasSamePublicKey(assembly.GetName());
		}

		/// <summary>True when the assembly name carries the same public key token as this library.</summary>
		public static bool HasSamePublicKey(System.Reflection.AssemblyName assemblyName)
		{
			byte[] own = typeof(DisposableObject).Assembly.GetName().GetPublicKeyToken() ?? new byte[0];
			byte[] other = assemblyName == null ? null : assemblyName.GetPublicKeyToken() ?? new byte[0];
			return other != null && own.Length > 0 && System.Linq.Enumerable.SequenceEqual(own, other);
		}
	}
}
