/*
 * Wraps one native contour-values object in a managed class, and every member reaches it by the
 * same path. It reads the stored pointer m_instance, casts it with
 * vtkContourValuesCSharpWrapper.SWIGDowncast, throws ApplicationException if that gives null, then
 * passes its arguments unchanged to the matching wrapper call. SetValue, GetValue,
 * SetNumberOfContours, GetNumberOfContours and GenerateValues all act on that same native object,
 * so what one call sets is what the others later read. The default constructor creates the native
 * object; the other two constructors only hand a flag or an existing pointer to the base class.
 */
namespace vtk {
    
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Declares no fields; its only state is the native pointer held by the base class, which each
    /// method casts again on every call instead of keeping a typed copy.
    /// </summary>
    public  class vtkContourValues : vtkObject {
        
        // ---------------------------------------------------------------------
        // Method 'GetClassName'
        // ---------------------------------------------------------------------
        
        public unsafe string GetClassName() {
            // The class name arrives as a native char pointer, is wrapped in an IntPtr and read by
            // Marshal.PtrToStringAnsi, which copies the bytes up to the first zero into a new
            // managed string. The downcast above runs only as a guard; the name itself comes from
            // the vtkObjectBase wrapper.
            unsafe {
                global::vtkContourValues* tempReturn0;
                global::System.IntPtr tempReturn1;
                sbyte* tempReturn2;
                System.IntPtr mthis0;
                mthis0 = m_instance;
                tempReturn0 = vtkContourValuesCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis0.ToPointer()));
                // A null cast ends the call with ApplicationException before any native method
                // runs; every method in this class repeats this guard.
                if ((null == tempReturn0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn2 = vtkObjectBaseCSharpWrapper.SWIG_GetClassName(((global::vtkObjectBase*)tempReturn0));
                tempReturn1 = new global::System.IntPtr(((void*)tempReturn2));
                return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'NewInstance'
        // ---------------------------------------------------------------------
        
        public vtkContourValues NewInstance() {
            // Wraps the pointer returned by SWIG_NewInstance in a new managed object through the
            // (IntPtr, bool) constructor with bConst false; the result is a separate wrapper from
            // this one.
            unsafe {
                global::vtkContourValues* mthis0;
                global::vtkContourValues* tempReturn0;
                global::System.IntPtr tempReturn1;
                vtkContourValues tempReturn2;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkContourValuesCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn0 = vtkContourValuesCSharpWrapper.SWIG_NewInstance(mthis0);
                tempReturn1 = new global::System.IntPtr(((void*)tempReturn0));
                tempReturn2 = new vtkContourValues(tempReturn1, false);
                return tempReturn2;
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'SafeDownCast'
        // ---------------------------------------------------------------------
        
        public static vtkContourValues SafeDownCast(vtkObject o) {
            // Casts in two steps, first to vtkObject (throwing if that fails), then to this class.
            // A null o fails earlier, at o.GetNativePointer(), with NullReferenceException.
            unsafe {
                global::vtkObject* tempReturn0;
                global::vtkContourValues* tempReturn1;
                global::System.IntPtr tempReturn2;
                vtkContourValues tempReturn3;
                System.IntPtr temp00;
                temp00 = o.GetNativePointer();
                tempReturn0 = vtkObjectCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)temp00.ToPointer()));
                if ((null == tempReturn0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn1 = vtkContourValuesCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)tempReturn0));
                tempReturn2 = new global::System.IntPtr(((void*)tempReturn1));
                tempReturn3 = new vtkContourValues(tempReturn2, false);
                return tempReturn3;
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'SetValue'
        // ---------------------------------------------------------------------
        
        public void SetValue(int i, double value) {
            // i and value go to SWIG_SetValue exactly as given; nothing on the managed side checks
            // i, so SetValue(2, 0.5) sends 2 and 0.5 straight through.
            unsafe {
                global::vtkContourValues* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkContourValuesCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkContourValuesCSharpWrapper.SWIG_SetValue(mthis0, i, value);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'GetValue'
        // ---------------------------------------------------------------------
        
        public double GetValue(int i) {
            // i is not checked here either; the result is whatever SWIG_GetValue reports for that
            // index.
            unsafe {
                global::vtkContourValues* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkContourValuesCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                return vtkContourValuesCSharpWrapper.SWIG_GetValue(mthis0, i);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'SetNumberOfContours'
        // ---------------------------------------------------------------------
        
        public void SetNumberOfContours(int number) {
            // number is forwarded untouched; zero or negative counts are not rejected on the
            // managed side.
            unsafe {
                global::vtkContourValues* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkContourValuesCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkContourValuesCSharpWrapper.SWIG_SetNumberOfContours(mthis0, number);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'GetNumberOfContours'
        // ---------------------------------------------------------------------
        
        public int GetNumberOfContours() {
            // Nothing is cached, so the count is read from the native object at the moment of each
            // call.
            unsafe {
                global::vtkContourValues* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkContourValuesCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                return vtkContourValuesCSharpWrapper.SWIG_GetNumberOfContours(mthis0);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'GenerateValues'
        // ---------------------------------------------------------------------
        
        public void GenerateValues(int numContours, double rangeStart, double rangeEnd) {
            // All three arguments pass through as given; the managed side checks neither that
            // numContours is positive nor that rangeStart is below rangeEnd.
            unsafe {
                global::vtkContourValues* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkContourValuesCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkContourValuesCSharpWrapper.SWIG_GenerateValues(mthis0, numContours, rangeStart, rangeEnd);
            }
        }
        
        /// <summary>
        /// memOwn becomes true only after SWIG_new_vtkContourValues returns and SetNativePointer
        /// stores the pointer. If either throws, the finally block still sees false and calls
        /// base.Dispose(true) before the exception leaves the constructor.
        /// </summary>
        public vtkContourValues() : 
                base(false) {
            bool memOwn = false;
            try {
                unsafe {
                    global::vtkContourValues* tempReturn0;
                    global::System.IntPtr tempReturn1;
                    tempReturn0 = vtkContourValuesCSharpWrapper.SWIG_new_vtkContourValues();
                    tempReturn1 = new global::System.IntPtr(((void*)tempReturn0));
                    SetNativePointer(tempReturn1);
                }
                memOwn = true;
            }
            finally {
                if ((memOwn == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Only forwards donothing to the base; this path creates no native object here.
        /// </summary>
        public vtkContourValues([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps a pointer that already exists; NewInstance and SafeDownCast reach this constructor
        /// with bConst false.
        /// </summary>
        public vtkContourValues(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void SwigDirectorInitialize() {
        }
        
        /// <summary>
        /// Both branches pass the same disposing value on to the base, so the override adds nothing
        /// beyond that forwarding.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
