/*
 * Lets managed code drive a native vtkMultiThreshold object through the pointer held in
 * m_instance. Every instance method first converts that pointer with Module1.bke and throws
 * ApplicationException when the result is null. It then forwards its arguments to one Module1
 * entry point and returns that call's result unchanged. The string-taking Add*IntervalSet methods
 * copy the array name into unmanaged ANSI memory before the conversion and free it once the native
 * call returns.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// GetClassName, NewInstance and SafeDownCast hide the base members with new rather than
    /// override them, so a call through a base-typed reference runs the base version.
    /// </summary>
    public class vtkMultiThreshold : vtkMultiBlockDataSetAlgorithm
    {

        public new string GetClassName()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                // A null result from Module1.bke stops the method with ApplicationException before
                // any native call receives it.
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)pNative));
                // Marshal.PtrToStringAnsi copies the bytes up to the first zero into a new managed
                // string, so the result no longer depends on the native buffer; a zero pointer
                // gives null.
                return Marshal.PtrToStringAnsi(ret);
            }
        }
        /// <summary>
        /// The pointer from Module1.bkf is wrapped by the (IntPtr, bool) constructor with bConst
        /// false, so no Module1.bkk allocation runs here and the result is a managed object
        /// distinct from this one.
        /// </summary>
        public new vtkMultiThreshold NewInstance() {
            global::System.IntPtr m_ptr = m_instance;
            unsafe {
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.bkf(pNative));
                return new vtkMultiThreshold(ret, false);
            }
        }
        /// <summary>
        /// Static, so it works from o's native pointer rather than m_instance: a null o throws
        /// NullReferenceException at GetNativePointer, and a null from Module1.py throws
        /// ApplicationException.
        /// </summary>
        public static new vtkMultiThreshold SafeDownCast(vtkObject o)
        {
            global::System.IntPtr o_native_ptr = o.GetNativePointer();

            unsafe
            {
                global::vtkObject* o_native = global::Module1.py((global::vtkObjectBase*) o_native_ptr.ToPointer());
                if (o_native == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)o_native);

                global::System.IntPtr ret = new global::System.IntPtr(pNative);
                return new vtkMultiThreshold(ret, false);
            }
        }
        /// <summary>
        /// All eight arguments go straight to Module1.bkl with no managed range checks, so bounds
        /// and integer codes reach native code exactly as given, xmin &gt; xmax included.
        /// </summary>
        public int AddIntervalSet(double xmin, double xmax, int omin, int omax, int assoc, int attribType, int component, int allScalars)
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                int ret = global::Module1.bkl(pNative, xmin, xmax, omin, omax, assoc, attribType, component, allScalars);
                return ret;
            }
        }
        /// <summary>
        /// Same as the overload above except the attribute is named by arrayName instead of
        /// attribType; the sbyte* argument selects the matching Module1.bkl overload.
        /// </summary>
        public int AddIntervalSet(double xmin, double xmax, int omin, int omax, int assoc, string arrayName, int component, int allScalars)
        {
            // Convert C# 'string' to C-style pointer
            global::System.IntPtr ptr_arrayName = Marshal.StringToHGlobalAnsi(arrayName);
            unsafe
            {
                // A null arrayName gives IntPtr.Zero from StringToHGlobalAnsi, so a null char
                // pointer reaches the native call.
                sbyte* arrayName_C_str = (sbyte*) ptr_arrayName.ToPointer();

                global::System.IntPtr m_ptr = m_instance;
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                int ret = global::Module1.bkl(pNative, xmin, xmax, omin, omax, assoc, arrayName_C_str, component, allScalars);
                // arrayName_ptr holds the same address as ptr_arrayName; freeing it only after
                // Module1.bkl returns keeps the name valid for the whole native call, and
                // FreeHGlobal on IntPtr.Zero does nothing.
                global::System.IntPtr arrayName_ptr = new global::System.IntPtr(arrayName_C_str);
                Marshal.FreeHGlobal(arrayName_ptr);
                return ret;
            }
        }
        /// <summary>
        /// Takes only an upper bound and forwards it to Module1.bkg, with the same name marshalling
        /// and freeing order as the named AddIntervalSet.
        /// </summary>
        public int AddLowpassIntervalSet(double xmax, int assoc, string arrayName, int component, int allScalars)
        {
            // Convert C# 'string' to C-style pointer
            global::System.IntPtr ptr_arrayName = Marshal.StringToHGlobalAnsi(arrayName);
            unsafe
            {
                sbyte* arrayName_C_str = (sbyte*) ptr_arrayName.ToPointer();

                global::System.IntPtr m_ptr = m_instance;
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                int ret = global::Module1.bkg(pNative, xmax, assoc, arrayName_C_str, component, allScalars);
                global::System.IntPtr arrayName_ptr = new global::System.IntPtr(arrayName_C_str);
                Marshal.FreeHGlobal(arrayName_ptr);
                return ret;
            }
        }
        /// <summary>
        /// Counterpart with only a lower bound, xmin, sent to Module1.bkh.
        /// </summary>
        public int AddHighpassIntervalSet(double xmin, int assoc, string arrayName, int component, int allScalars)
        {
            // Convert C# 'string' to C-style pointer
            global::System.IntPtr ptr_arrayName = Marshal.StringToHGlobalAnsi(arrayName);
            unsafe
            {
                sbyte* arrayName_C_str = (sbyte*) ptr_arrayName.ToPointer();

                global::System.IntPtr m_ptr = m_instance;
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                int ret = global::Module1.bkh(pNative, xmin, assoc, arrayName_C_str, component, allScalars);
                global::System.IntPtr arrayName_ptr = new global::System.IntPtr(arrayName_C_str);
                Marshal.FreeHGlobal(arrayName_ptr);
                return ret;
            }
        }
        /// <summary>
        /// Both bounds go to Module1.bki in the given order, neither checked nor swapped.
        /// </summary>
        public int AddBandpassIntervalSet(double xmin, double xmax, int assoc, string arrayName, int component, int allScalars)
        {
            // Convert C# 'string' to C-style pointer
            global::System.IntPtr ptr_arrayName = Marshal.StringToHGlobalAnsi(arrayName);
            unsafe
            {
                sbyte* arrayName_C_str = (sbyte*) ptr_arrayName.ToPointer();

                global::System.IntPtr m_ptr = m_instance;
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                int ret = global::Module1.bki(pNative, xmin, xmax, assoc, arrayName_C_str, component, allScalars);
                global::System.IntPtr arrayName_ptr = new global::System.IntPtr(arrayName_C_str);
                Marshal.FreeHGlobal(arrayName_ptr);
                return ret;
            }
        }
        /// <summary>
        /// xlo and xhi are forwarded to Module1.bkj, using the same string handling as the other
        /// name-based Add methods.
        /// </summary>
        public int AddNotchIntervalSet(double xlo, double xhi, int assoc, string arrayName, int component, int allScalars)
        {
            // Convert C# 'string' to C-style pointer
            global::System.IntPtr ptr_arrayName = Marshal.StringToHGlobalAnsi(arrayName);
            unsafe
            {
                sbyte* arrayName_C_str = (sbyte*) ptr_arrayName.ToPointer();

                global::System.IntPtr m_ptr = m_instance;
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                int ret = global::Module1.bkj(pNative, xlo, xhi, assoc, arrayName_C_str, component, allScalars);
                global::System.IntPtr arrayName_ptr = new global::System.IntPtr(arrayName_C_str);
                Marshal.FreeHGlobal(arrayName_ptr);
                return ret;
            }
        }
        /// <summary>
        /// setId is not checked here, so any value, negative ones included, reaches Module1.bkn.
        /// </summary>
        public int OutputSet(int setId)
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                int ret = global::Module1.bkn(pNative, setId);
                return ret;
            }
        }
        /// <summary>
        /// Calls Module1.bko and changes no state in this managed wrapper.
        /// </summary>
        public void Reset()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkMultiThreshold* pNative = global::Module1.bke((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::Module1.bko(pNative);
            }
        }
        /// <summary>
        /// base(false) builds the wrapper without a native object, and Module1.bkk then supplies
        /// one; if that call or SetNativePointer throws, ctorSuccessful stays false and the finally
        /// block disposes the wrapper while the exception propagates.
        /// </summary>
        public vtkMultiThreshold() : base(false)
        {
            bool ctorSuccessful = false;
            try{
                unsafe
                {
                    global::System.IntPtr new_inst = new global::System.IntPtr(global::Module1.bkk());
                    base.SetNativePointer(new_inst);
                    ctorSuccessful = true;
                }
            } finally {
                if (!ctorSuccessful) {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Hands donothing to the base and creates no native object.
        /// </summary>
        public vtkMultiThreshold([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wraps a pointer that already exists, passing it to the base without a null check;
        /// NewInstance and SafeDownCast use it with bConst false.
        /// </summary>
        public vtkMultiThreshold(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// With disposing true, base.Dispose(true) sits in a finally block after an empty try; with
        /// false, base.Dispose(false) is called directly.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try
                {
                } finally {
                    base.Dispose(true);
                }
            } else {
                base.Dispose(false);
            }
        }
	}


}
