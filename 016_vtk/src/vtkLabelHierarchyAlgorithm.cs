/*
 * Exposes a native label hierarchy algorithm to managed code, letting callers connect input data
 * objects and read back the label hierarchies it produces. Each call downcasts m_instance through
 * Module1 and throws ApplicationException when that cast fails. It then forwards to the matching
 * native function and wraps any returned pointer in a new managed wrapper built with bConst false.
 * The setters and adders also downcast their data-object argument, so both ends of a connection
 * are checked before Module1 receives them. Overloads without a port or index call the native
 * overload that takes none.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
	public class vtkLabelHierarchyAlgorithm : vtkAlgorithm
	{
		public string GetClassName()
		{
			unsafe
			{
				// Every method in this class reaches the native object through
				// vtkLabelHierarchyAlgorithm_Downcast, including the second step of SafeDownCast.
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				sbyte* temp1 = Module1.VTKGetClassNameFromvtkObject((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return Marshal.PtrToStringAnsi(oc);
			}
		}
		public vtkLabelHierarchyAlgorithm NewInstance()
		{
			unsafe
			{
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchyAlgorithm * temp1 = Module1.vtkLabelHierarchyAlgorithm_NewInstance(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelHierarchyAlgorithm(oc, false);
			}
		}
		/// <summary>
		/// Two casts run in order: the generic cast must succeed or ApplicationException is thrown,
		/// and its result is then cast to this algorithm type and wrapped.
		/// </summary>
		public static vtkLabelHierarchyAlgorithm SafeDownCast(vtkObject o)
		{
			unsafe
			{
				global::vtkObject * temp0 = Module1.vtkObject_SafeDownCast_01((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchyAlgorithm * temp1 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelHierarchyAlgorithm(oc, false);
			}
		}
		/// <summary>
		/// arg0 goes to the native call unchanged; nothing on the managed side checks its range, so
		/// an out-of-range index is left to Module1.
		/// </summary>
		public  vtkLabelHierarchy GetOutput(int arg0)
		{
			unsafe
			{
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchy * temp1 = Module1.vtkLabelHierarchyAlgorithm_GetOutput(temp0, arg0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				// Each call builds a new wrapper, so two calls for the same output give two
				// distinct managed objects around one native pointer.
				return new vtkLabelHierarchy(oc, false);
			}
		}
		public  vtkLabelHierarchy GetOutput()
		{
			unsafe
			{
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchy * temp1 = Module1.vtkLabelHierarchyAlgorithm_GetOutput(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelHierarchy(oc, false);
			}
		}
		/// <summary>
		/// The result is wrapped as a plain vtkDataObject whatever its native type, so a caller who
		/// needs a derived wrapper must cast it again, for example through a SafeDownCast.
		/// </summary>
		public  vtkDataObject GetInput(int port)
		{
			unsafe
			{
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkDataObject * temp1 = Module1.vtkLabelHierarchyAlgorithm_GetInput(temp0, port);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkDataObject(oc, false);
			}
		}
		public  vtkDataObject GetInput()
		{
			unsafe
			{
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkDataObject * temp1 = Module1.vtkLabelHierarchyAlgorithm_GetInput(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkDataObject(oc, false);
			}
		}
		/// <summary>
		/// Unlike GetInput, this returns the input already wrapped as a label hierarchy, with the
		/// typing of the port's data done by the native function.
		/// </summary>
		public  vtkLabelHierarchy GetLabelHierarchyInput(int port)
		{
			unsafe
			{
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchy * temp1 = Module1.vtkLabelHierarchyAlgorithm_GetLabelHierarchyInput(temp0, port);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelHierarchy(oc, false);
			}
		}
		/// <summary>
		/// The data object arg1 is downcast before this algorithm is, so a bad argument throws
		/// before m_instance is checked; a null arg1 throws NullReferenceException at
		/// GetNativePointer.
		/// </summary>
		public  void SetInput(int arg0, vtkDataObject arg1)
		{
			unsafe
			{
				global::vtkDataObject * temp1 = Module1.vtkDataObject_Downcast((global::vtkObjectBase *)((vtkObjectBase)arg1).GetNativePointer().ToPointer());
				if (temp1 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Module1 receives the index, the algorithm and the data object only after both
				// casts have succeeded.
				Module1.vtkLabelHierarchyAlgorithm_SetInput(temp0, arg0, temp1);
			}
		}
		public  void SetInput(vtkDataObject arg0)
		{
			unsafe
			{
				global::vtkDataObject * temp1 = Module1.vtkDataObject_Downcast((global::vtkObjectBase *)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
				if (temp1 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLabelHierarchyAlgorithm_SetInput(temp0, temp1);
			}
		}
		/// <summary>
		/// Uses the same checks, in the same order, as SetInput, but the native call is the adding
		/// variant rather than the setting one.
		/// </summary>
		public  void AddInput(int arg0, vtkDataObject arg1)
		{
			unsafe
			{
				global::vtkDataObject * temp1 = Module1.vtkDataObject_Downcast((global::vtkObjectBase *)((vtkObjectBase)arg1).GetNativePointer().ToPointer());
				if (temp1 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLabelHierarchyAlgorithm_AddInput(temp0, arg0, temp1);
			}
		}
		public  void AddInput(vtkDataObject arg0)
		{
			unsafe
			{
				global::vtkDataObject * temp1 = Module1.vtkDataObject_Downcast((global::vtkObjectBase *)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
				if (temp1 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchyAlgorithm * temp0 = Module1.vtkLabelHierarchyAlgorithm_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLabelHierarchyAlgorithm_AddInput(temp0, temp1);
			}
		}
		/// <summary>
		/// If vtkLabelHierarchyAlgorithm_New or SetNativePointer throws, Alloc remains false and
		/// Dispose(true) runs in the finally block before the exception leaves the constructor.
		/// </summary>
		public vtkLabelHierarchyAlgorithm()
		 : base(false)
		{
			bool Alloc = false;
			try
			{
				unsafe
				{
					System.IntPtr pp = new System.IntPtr((void*)Module1.vtkLabelHierarchyAlgorithm_New());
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
		public vtkLabelHierarchyAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing)
		 : base(donothing)
		{
		}
		/// <summary>
		/// Used by the getters above to wrap pointers returned by the native side; bConst is passed
		/// to the base unchanged.
		/// </summary>
		public vtkLabelHierarchyAlgorithm(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		 : base(native, bConst)
		{
		}
		private  void vtkLabelHierarchyAlgorithm_destructor() { return; }
		/// <summary>
		/// Each branch passes its own flag on to the base, so disposal behaves as the base defines
		/// it.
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
