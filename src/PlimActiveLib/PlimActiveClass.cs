/*
 * Declares the managed view of a COM ActiveX control. PlimActiveClass is the imported coclass
 * whose extern members the runtime forwards to the COM object, and the PlimActive and _DPlimActive
 * interfaces expose the same fourteen members by dispatch ID. On the event side,
 * _DPlimActiveEvents_Event is bound to an event provider. The provider wraps the object's
 * connection point container and looks up the sink's connection point in Init. On Dispose it
 * unadvises each recorded sink by its cookie and then releases that point. The sink interface
 * declares no members, so there are no events to subscribe to.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;

#pragma warning disable 1591, 282

namespace PlimActiveLib
{


	/// <summary>
	/// Sink object for the connection point; with ClassInterfaceType.None, COM sees it only through
	/// the memberless _DPlimActiveEvents.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	internal sealed class _DPlimActiveEvents_SinkHelper : _DPlimActiveEvents
	{
		/// <summary>
		/// Identifies this sink's connection when Finalize passes it to Unadvise; it stays zero
		/// unless something assigns it.
		/// </summary>
		public int m_dwCookie;

		internal _DPlimActiveEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}

	/// <summary>
	/// Provider the runtime uses for the ComEventInterface on _DPlimActiveEvents_Event; it keeps
	/// the container, the connection point found in it, and the sink helpers attached there.
	/// </summary>
	internal sealed class _DPlimActiveEvents_EventProvider : _DPlimActiveEvents_Event, IDisposable
	{
		/// <summary>
		/// Set only by the constructor; Init asks it for the connection point.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Created by Init, so it is null before Init runs; Finalize reads it only after its null
		/// check on the connection point.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null before Init and again after Finalize; Finalize treats null as already released, so
		/// a second Dispose does nothing.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

        
		/// <summary>
		/// Must run before any sink can be recorded or released, since it supplies both the
		/// connection point and the empty sink list.
		/// </summary>
		private void Init ()
		{
			UCOMIConnectionPoint aPoint = null;

			/* Find a connection point */
			Guid _uuid = new Guid(new Byte[] { 0x8f, 0xd, 0x8c, 0x89, 0x17, 0xeb, 0xd6, 0x4c, 0xa1, 0x13, 0xec, 0x2e, 0x55, 0x88, 0x95, 0x38 });

			// The UCOM interface turns a failing HRESULT into an exception, so if the container
			// has no point for this IID, neither field below is set.
			m_ConnectionPointContainer.FindConnectionPoint(ref _uuid, out aPoint);
			m_ConnectionPoint = aPoint;

			/* Create the list of sinks */
			m_aEventSinkHelpers = new ArrayList();
                        
		}

		/// <summary>
		/// The cast throws InvalidCastException if the object lacks the connection point container
		/// interface; no lookup happens until Init.
		/// </summary>
		public _DPlimActiveEvents_EventProvider(Object container)
		{
			/* Constructor that takes a Container object*/
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;

		}	
        
		/// <summary>
		/// Unadvises every sink and releases the connection point. Until Init has found the
		/// connection point there is nothing to release.
		/// </summary>
		public void Finalize()
		{
			if (m_ConnectionPoint == null)
				return;
			// Every cookie is released on this point before the point itself is released, because
			// the cookies belong to it.
			foreach (_DPlimActiveEvents_SinkHelper aSinkHelper in m_aEventSinkHelpers)
				m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
			// Drops the wrapper's reference to the connection point; clearing the field next keeps
			// a repeated call from releasing it twice.
			Marshal.ReleaseComObject(m_ConnectionPoint);
			m_ConnectionPoint = null;
		}

		//IDisposable
		public void Dispose()
		{
			// Runs the same teardown as a direct Finalize call; SuppressFinalize then tells the GC
			// this object needs no finalization.
			Finalize();
			GC.SuppressFinalize(this);
		}

	}



	/// <summary>
	/// ComImport with this CLSID makes new PlimActiveClass() create the COM object, and the extern
	/// members have no managed body, so each call goes to that object. The double null ends the
	/// source interface list.
	/// </summary>
	[Guid("ACEC7F49-A022-4A58-BDBE-FA77556CF628")]
	[ComSourceInterfaces("PlimActiveLib._DPlimActiveEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[ComImport()]
	public class PlimActiveClass : _DPlimActive, PlimActive, _DPlimActiveEvents_Event
	{
      
		/// <summary>
		/// -552 is the standard dispatch ID for a control's About box.
		/// </summary>
		[DispId(-552)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
        
		/// <summary>
		/// Each dispatch ID from here to the end must match the same member in _DPlimActive, since
		/// callers reach the object by these numbers.
		/// </summary>
		[DispId(1)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusChargeRequest(int actionId);
        
		[DispId(2)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusInit(int productId);
        
		[DispId(3)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusUserLogin();
        
		[DispId(4)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusForgetLoginInfo();
        
		[DispId(5)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusIsAppValid();
        
		[DispId(6)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusAuthRequest(int actionId);
        
		[DispId(7)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusConfirmRequest(int authCode);
        
		[DispId(8)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusInitSilent(int productId);
        
		[DispId(9)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusDaysLeft();
        
		[DispId(10)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusCheckTrialPeriod();
        
		[DispId(11)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusEnterRegisterKey();
        
		[DispId(12)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusPurchaseSharewareContract();
        
		/// <summary>
		/// Passed by reference, so the control receives a pointer to the single signed byte and can
		/// change it.
		/// </summary>
		[DispId(13)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int PlimusValidateRegisterKey(ref SByte theKey);
	}

	/// <summary>
	/// The event sink interface; the control raises no events through it. Its IID is the one Init
	/// asks the connection point container for.
	/// </summary>
	[Guid("898C0D8F-EB17-4CD6-A113-EC2E55889538")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
	public interface _DPlimActiveEvents
	{
	}

	/// <summary>
	/// Tells the runtime to route event add and remove calls to _DPlimActiveEvents_EventProvider;
	/// with no members declared, there is nothing to route.
	/// </summary>
	[ComEventInterface(typeof(_DPlimActiveEvents), typeof(_DPlimActiveEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public interface _DPlimActiveEvents_Event
	{
	}

	/// <summary>
	/// The coclass interface: "new PlimActive()" creates a PlimActiveClass.
	/// </summary>
	[Guid("652A8CEC-7C1A-498F-BC91-948FF764422D")]
	[CoClass(typeof(PlimActiveClass))]
	[ComImport()]
	public interface PlimActive : _DPlimActive, _DPlimActiveEvents_Event
	{
	}

	/// <summary>
	/// Shares its GUID with PlimActive; calls through it go by IDispatch, using each member's
	/// DispId.
	/// </summary>
	[Guid("652A8CEC-7C1A-498F-BC91-948FF764422D")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
	public interface _DPlimActive
	{
		//  Methods:
		[DispId(-552)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AboutBox();

		[DispId(1)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusChargeRequest(int actionId);

		[DispId(2)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusInit(int productId);

		[DispId(3)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusUserLogin();

		[DispId(4)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusForgetLoginInfo();

		[DispId(5)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusIsAppValid();

		[DispId(6)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusAuthRequest(int actionId);

		[DispId(7)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusConfirmRequest(int authCode);

		[DispId(8)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusInitSilent(int productId);

		[DispId(9)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusDaysLeft();

		[DispId(10)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusCheckTrialPeriod();

		[DispId(11)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusEnterRegisterKey();

		[DispId(12)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusPurchaseSharewareContract();

		/// <summary>
		/// As on the class, the key is marshaled as a pointer to one signed byte.
		/// </summary>
		[DispId(13)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int PlimusValidateRegisterKey(ref SByte theKey);
	}

}
