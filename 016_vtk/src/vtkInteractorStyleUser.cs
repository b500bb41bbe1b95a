/*
 * Gives managed code a handle on a native user interactor style, with the native pointer held in
 * m_instance. Each call downcasts that pointer and throws ApplicationException if the cast gives
 * null. It then forwards to Module1 and wraps what comes back. SafeDownCast applies two casts in a
 * row, first to the generic object type and then to this type.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
	public class vtkInteractorStyleUser : vtkInteractorStyle
	{
		public string GetClassName()
		{
			unsafe
			{
				global::vtkInteractorStyleUser * temp0 = Module1.DowncastTovtkInteractorStyleUser((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				sbyte* temp1 = Module1.VTKGetClassNameFromvtkObject((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return Marshal.PtrToStringAnsi(oc);
			}
		}
		public vtkInteractorStyleUser NewInstance()
		{
			unsafe
			{
				global::vtkInteractorStyleUser * temp0 = Module1.DowncastTovtkInteractorStyleUser((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkInteractorStyleUser * temp1 = Module1.vtkInteractorStyleUser_NewInstance_10(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkInteractorStyleUser(oc, false);
			}
		}
		/// <summary>
		/// A null o throws NullReferenceException at the GetNativePointer call, before any native
		/// function runs; a null result from the generic cast throws ApplicationException.
		/// </summary>
		public static vtkInteractorStyleUser SafeDownCast(vtkObject o)
		{
			unsafe
			{
				global::vtkObject * temp0 = Module1.vtkObject_SafeDownCast_01((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkInteractorStyleUser * temp1 = Module1.DowncastTovtkInteractorStyleUser((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkInteractorStyleUser(oc, false);
			}
		}
		public vtkInteractorStyleUser()
		 : base(false)
		{
			bool Alloc = false;
			try
			{
				unsafe
				{
					System.IntPtr pp = new System.IntPtr((void*)Module1.vtkInteractorStyleUser_New_11());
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
		public vtkInteractorStyleUser([MarshalAs(UnmanagedType.U1)] bool donothing)
		 : base(donothing)
		{
		}
		/// <summary>
		/// Wraps a pointer that already exists, so no native allocation happens; bConst is handed
		/// to the base unchanged.
		/// </summary>
		public vtkInteractorStyleUser(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		 : base(native, bConst)
		{
		}
		private  void vtkInteractorStyleUser_destructor() { return; }
		/// <summary>
		/// Both branches forward the same flag to the base, so this class adds no cleanup of its
		/// own and the base decides what happens to the native pointer.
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
