/*
 * Keeps event subscribers through weak references, so subscribing does not keep a subscriber's
 * target alive. AddHandler wraps each delegate's target and method in a proxy. Invoke builds a
 * fresh delegate from each proxy and calls it, dropping proxies whose targets have been collected.
 * RemoveHandler removes the first matching proxy and prunes dead ones along the way. One lock
 * guards the list, and handlers of any other delegate type are silently ignored.
 */
using System;
using Infragistics.Shared;
using System.Collections.Generic;
using System.Reflection;

namespace Infragistics.Win
{
	#region WeakReferenceMulticastDelegate class


	// This class implements weakly hooking up to an event.
	// 
	internal class WeakReferenceMulticastDelegate<EventArgsType> where EventArgsType : EventArgs
	{
		#region WeakReferenceProxyEventHandler class

		// A weak referece based event handler for another event.
		// 
		private class WeakReferenceProxyEventHandler
		{
			private MethodInfo method;
			private WeakReference targetRef;

			public WeakReferenceProxyEventHandler( object target, MethodInfo method )
			{
				// Static handlers have a null target, so no weak reference is made and
				// IsInstanceMethod is false.
				if ( null != target )
					this.targetRef = new WeakReference( target );

				this.method = method;
			}

			public bool OnEventFired( object sender, EventArgsType e, Type delegateType )
			{
				object target = null;

				if ( this.IsInstanceMethod )
				{
					target = this.Target;

					if ( null == target )
						return false;
				}

				// The delegate holds the target strongly only for this call; DynamicInvoke passes
				// exactly the sender and the event args.
				Delegate hsmDel = Delegate.CreateDelegate( delegateType, target, this.method );
                hsmDel.DynamicInvoke(new object[] { sender, e });

				return true;
			}

			public bool IsInstanceMethod
			{
				get
				{
					return null != this.targetRef;
				}
			}

			public MethodInfo Method
			{
				get
				{
					return this.method;
				}
			}

			public object Target
			{
				get
				{
					return Utilities.GetWeakReferenceTarget( this.targetRef );
				}
			}
		}

		#endregion // WeakReferenceProxyEventHandler class

		private System.Collections.Generic.List<WeakReferenceProxyEventHandler> proxies = new System.Collections.Generic.List<WeakReferenceProxyEventHandler>( );

		private object eventLock = new object( );

		private int addCounter = 0;

		private Type delegateType;

		public WeakReferenceMulticastDelegate( Type delegateType )
		{
			this.delegateType = delegateType;
		}

		public void AddHandler( Delegate handler )
		{
			if ( null == handler )
				return;

			// Requires the exact delegate type; a derived delegate type is rejected.
			if ( handler.GetType( ) != this.delegateType )
				return;

			lock ( this.eventLock )
			{
				WeakReferenceProxyEventHandler proxyHandler = new WeakReferenceProxyEventHandler( handler.Target, handler.Method );
				this.proxies.Add( proxyHandler );

				// Every 50th add sweeps out dead proxies, which bounds growth when the event
				// rarely fires.
				if ( 0 == ++this.addCounter % 50 )
				{
					for ( int i = this.proxies.Count - 1; i >= 0; i-- )
					{
						proxyHandler = this.proxies[i];

						if ( proxyHandler.IsInstanceMethod && null == proxyHandler.Target )
							this.proxies.RemoveAt( i );
					}
				}
			}
		}

		public void Invoke( object sender, EventArgsType e )
		{
			// Handlers run while the lock is held, so another thread calling AddHandler or
			// RemoveHandler waits until all handlers finish.
			lock ( this.eventLock )
			{
				for ( int i = 0; i < this.proxies.Count; i++ )
				{
					if ( !this.proxies[i].OnEventFired( sender, e, this.delegateType ) )
					{
						this.proxies.RemoveAt( i );
						// Steps back so the next proxy, which shifted into this index, is not
						// skipped.
						i--;
					}
				}
			}
		}

		public void RemoveHandler( Delegate handler )
		{
			if ( null == handler )
				return;

			if ( handler.GetType( ) != this.delegateType )
				return;

			lock ( this.eventLock )
			{
				object target = handler.Target;
				MethodInfo method = handler.Method;

				// True while still searching, so only the first match is removed; a handler added
				// twice needs two removals.
				bool foundMatch = true;
				for ( int i = 0; i < this.proxies.Count; i++ )
				{
					WeakReferenceProxyEventHandler proxyHandler = this.proxies[i];
					object proxyTarget = proxyHandler.Target;

					if ( null == proxyTarget && proxyHandler.IsInstanceMethod )
					{
						this.proxies.RemoveAt( i );
						i--;
						continue;
					}

					// For static handlers, both targets are null and the match rests on the method
					// alone.
					if ( foundMatch && target == proxyTarget && method == proxyHandler.Method )
					{
						this.proxies.RemoveAt( i );
						i--;
						foundMatch = false;
					}
				}
			}
		}
	}

	#endregion // WeakReferenceMulticastDelegate class
}
