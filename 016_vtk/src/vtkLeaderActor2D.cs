/*
 * Wraps a native 2D leader actor and lets managed code choose where its arrows are drawn and how
 * they look. The four placement calls and three style calls each downcast m_instance and throw
 * ApplicationException on a null cast. Each then forwards to a parameterless Module1 function, so
 * the setting is chosen by which method is called rather than by a value. The class keeps no
 * fields of its own, so any setting lives only in the native actor.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
	public class vtkLeaderActor2D : vtkActor2D
	{
		public string GetClassName()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				sbyte* temp1 = Module1.VTKGetClassNameFromvtkObject((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return Marshal.PtrToStringAnsi(oc);
			}
		}
		public vtkLeaderActor2D NewInstance()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// The pointer Module1 returns is wrapped in a new managed object with bConst
				// false, independent of this wrapper.
				global::vtkLeaderActor2D * temp1 = Module1.vtkLeaderActor2D_NewInstance_12(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLeaderActor2D(oc, false);
			}
		}
		public static vtkLeaderActor2D SafeDownCast(vtkObject o)
		{
			unsafe
			{
				// A null o throws NullReferenceException before any native call; a null result
				// from the generic cast throws ApplicationException.
				global::vtkObject * temp0 = Module1.vtkObject_SafeDownCast_01((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLeaderActor2D * temp1 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLeaderActor2D(oc, false);
			}
		}
		/// <summary>
		/// One of four placement calls (none, first point, second point, both); nothing on the
		/// managed side limits how many are made or in what order.
		/// </summary>
		public  void SetArrowPlacementToNone()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLeaderActor2D_SetArrowPlacementToNone(temp0);
			}
		}
		public  void SetArrowPlacementToPoint1()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLeaderActor2D_SetArrowPlacementToPoint1(temp0);
			}
		}
		public  void SetArrowPlacementToPoint2()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLeaderActor2D_SetArrowPlacementToPoint2(temp0);
			}
		}
		public  void SetArrowPlacementToBoth()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLeaderActor2D_SetArrowPlacementToBoth(temp0);
			}
		}
		/// <summary>
		/// One of three style calls (filled, open, hollow); they follow the same
		/// downcast-then-forward path as the placement calls but call their own Module1 entry
		/// points.
		/// </summary>
		public  void SetArrowStyleToFilled()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLeaderActor2D_SetArrowStyleToFilled(temp0);
			}
		}
		public  void SetArrowStyleToOpen()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLeaderActor2D_SetArrowStyleToOpen(temp0);
			}
		}
		public  void SetArrowStyleToHollow()
		{
			unsafe
			{
				global::vtkLeaderActor2D * temp0 = Module1.DowncastTovtkLeaderActor2D((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLeaderActor2D_SetArrowStyleToHollow(temp0);
			}
		}
		public vtkLeaderActor2D()
		 : base(false)
		{
			// If vtkLeaderActor2D_New_13 or SetNativePointer throws, Alloc stays false and
			// Dispose(true) runs before the exception escapes the constructor.
			bool Alloc = false;
			try
			{
				unsafe
				{
					System.IntPtr pp = new System.IntPtr((void*)Module1.vtkLeaderActor2D_New_13());
					base.SetNativePointer(pp);
				   Alloc = true;
				}
			}
			finally
			{
				if (!Alloc)
			  {
					Dispose(true);
				}
			}
		}
		/// <summary>
		/// No native object is created here; donothing is passed straight to the base.
		/// </summary>
		public vtkLeaderActor2D([MarshalAs(UnmanagedType.U1)] bool donothing)
		 : base(donothing)
		{
		}
		public vtkLeaderActor2D(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		 : base(native, bConst)
		{
		}
		private  void vtkLeaderActor2D_destructor() { return; }
		/// <summary>
		/// Both branches pass their flag straight to the base, which handles the native pointer;
		/// this class adds no cleanup.
		/// </summary>
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			if (disposing)
			{
				base.Dispose(true);
			}
			else
			{
				base.Dispose(false);
			}
		}
	}
}
