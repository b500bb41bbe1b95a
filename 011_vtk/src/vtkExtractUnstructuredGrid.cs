/*
 * Wraps a native unstructured-grid extraction algorithm, built on vtkUnstructuredGridAlgorithm,
 * and exposes a six-value extent and a point locator. Every method casts m_instance through
 * Module1.akr and throws ApplicationException on zero before making its native call. SetExtent
 * passes its six doubles straight to akv. GetExtent copies six doubles back out of akt into a
 * fresh managed array. SetLocator checks the locator argument before this object and then hands
 * both pointers to akw.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public unsafe class vtkExtractUnstructuredGrid : vtkUnstructuredGridAlgorithm
	{

		public new string GetClassName()
		{
			// A zero cast stops the call here, so qj never receives a zero pointer.
			global::vtkExtractUnstructuredGrid* __native_ret1 = global::Module1.akr((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::System.IntPtr __ret1 = new global::System.IntPtr( global::Module1.qj((global::vtkObjectBase*)__native_ret1));
			// The name is copied as an ANSI zero-terminated string into a new managed string.
			return Marshal.PtrToStringAnsi(__ret1);
		}

		public new vtkExtractUnstructuredGrid NewInstance()
		{
			global::vtkExtractUnstructuredGrid* __native_ret1 = global::Module1.akr((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractUnstructuredGrid* __ret = global::Module1.aks(__native_ret1);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkExtractUnstructuredGrid __result0;
			// The object returned by aks is wrapped with bConst false.
			__result0 = new vtkExtractUnstructuredGrid(__ret1, false);
			return __result0;
		}

		public static new vtkExtractUnstructuredGrid SafeDownCast(vtkObject o)
		{
			// A null o throws NullReferenceException before any cast. Only the py result is
			// tested; the akr result below is wrapped as it comes back.
			global::vtkObject* __native_o = global::Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_o))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractUnstructuredGrid* __native_ret1 = global::Module1.akr((global::vtkObjectBase*)__native_o);
			global::System.IntPtr __ret = new global::System.IntPtr(__native_ret1);
			vtkExtractUnstructuredGrid __result0;
			__result0 = new vtkExtractUnstructuredGrid(__ret, false);
			return __result0;
		}

		public void SetExtent(double xMin, double xMax, double yMin, double yMax, double zMin, double zMax)
		{
			global::vtkExtractUnstructuredGrid* __native_this = global::Module1.akr((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			// The six values go to akv in the order given, and the managed side makes no check on
			// them. For example, xMin greater than xMax is passed on as it stands.
			global::Module1.akv(__native_this, xMin, xMax, yMin, yMax, zMin, zMax);
		}

		public double[] GetExtent()
		{
			global::vtkExtractUnstructuredGrid* __native_this = global::Module1.akr((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			// The six values are read through the raw pointer akt returns, with no zero test on
			// that pointer.
			double* __native_ret1 = global::Module1.akt(__native_this);
			// The copy is fixed at six elements, one per bound passed to SetExtent. Because it is
			// a new array, writing to it does not change the native extent. For example, setting
			// result[0] to 5 and then calling GetExtent again still returns the native value.
			double[] __array_ret = new double [6];
			for (uint __ptr_i = 0; __ptr_i < 6; __ptr_i++)
			{
				__array_ret[__ptr_i] = __native_ret1[__ptr_i];
			}
			return __array_ret;
		}

		public void SetLocator(vtkPointLocator locator)
		{
			// The locator is cast and tested first. A null locator throws NullReferenceException
			// and a zero cast throws ApplicationException, both before this object's pointer is
			// touched or akw is called.
			global::vtkPointLocator* __native_locator = global::Module1.ua((global::vtkObjectBase*)((vtkObjectBase)locator).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_locator))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractUnstructuredGrid* __native_this = global::Module1.akr((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::Module1.akw(__native_this, __native_locator);
		}

		public void CreateDefaultLocator()
		{
			global::vtkExtractUnstructuredGrid* __native_this = global::Module1.akr((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			// Makes one call to zenvetra with the checked native pointer and nothing else.
			global::Module1.zenvetra(__native_this);
		}

		public vtkExtractUnstructuredGrid()
			: base(false)
		{
			// If aku or SetNativePointer throws, the flag is still false, so the finally disposes
			// the wrapper before the exception leaves.
			bool __allocationSucceeded = false;
			try
			{

				global::System.IntPtr __ret = new global::System.IntPtr( global::Module1.aku());
				SetNativePointer(__ret);
				__allocationSucceeded = true;
			}
			finally
			{
				if (!__allocationSucceeded)
					Dispose(true);
			}
		}

		public vtkExtractUnstructuredGrid([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkExtractUnstructuredGrid(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		private void __RegisterGC()
		{
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			// On either branch exactly one base.Dispose call runs, with the flag received. The
			// finally keeps the call even if the try throws.
			if (disposing)
			{

				try
				{
				}
				finally
				{
					base.Dispose(true);
				}
				return;
			}
			base.Dispose(false);
		}
	}
}
