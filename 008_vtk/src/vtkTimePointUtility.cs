/*
 * Gives managed code access to native time point helpers. The conversion methods are static: they
 * pass their integers or ulong time point straight to vtkTimePointUtilityCSharp and return its
 * result, so all date arithmetic and ISO 8601 formatting happen in native code. The instance
 * members follow the wrapper pattern used across these classes: upcast m_instance, throw
 * ApplicationException on null, then forward. The static methods need neither an instance nor a
 * native object.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkTimePointUtility : vtkObject {

        public string GetClassName()
        {
            unsafe {
            // A null upcast result means m_instance cannot serve as this class, so the method
            // throws before calling native code.
            global::vtkTimePointUtility* native_o = vtkTimePointUtilityCSharp.SwigVtkTimePointUtilityUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            sbyte* temp_ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_GetClassName(native_o);
            IntPtr mret= new IntPtr( temp_ret);
            // The native text is copied into a new managed string up to its first null character,
            // and a zero pointer gives null.
            string ret = Marshal.PtrToStringAnsi(mret);
            return ret;
            }
  
        }

        public vtkTimePointUtility NewInstance()
        {
            unsafe {
            global::vtkTimePointUtility* native_o = vtkTimePointUtilityCSharp.SwigVtkTimePointUtilityUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            global::vtkTimePointUtility* temp_ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_NewInstance(native_o);
            IntPtr mret= new IntPtr( temp_ret);
            // The new native pointer is adopted with bConst false through the constructor that
            // takes an IntPtr.
            vtkTimePointUtility ret = new vtkTimePointUtility(mret, false);
            return ret;
            }
  
        }

        public static vtkTimePointUtility SafeDownCast(vtkObject o)
        {
            unsafe {
            // The pointer comes from o rather than from this object, so a null o throws a
            // NullReferenceException before the upcast.
            global::vtkObject* native_o = vtkObjectCSharp.SwigVtkObjectUpcast((global::vtkObjectBase *)o.GetNativePointer());
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            global::vtkTimePointUtility* native = vtkObjectCSharp.vtkTimePointUtility_SafeDownCast(native_o);
            IntPtr mret = new IntPtr(native);
            vtkTimePointUtility ret = new vtkTimePointUtility(mret, false);
            return ret;
            }
  
        }

        /// <summary>
        /// There is no range check on the managed side. Year, month and day reach the native
        /// routine unchanged, so any validation or normalisation happens there.
        /// </summary>
        public static ulong DateToTimePoint(int year, int month, int day)
        {
            ulong ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_DateToTimePoint(year, month, day);
            return ret;
  
        }

        /// <summary>
        /// Only the clock fields are passed, unchanged, and no date part is given to the native
        /// routine.
        /// </summary>
        public static ulong TimeToTimePoint(int hour, int minute, int second, int millis)
        {
            ulong ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_TimeToTimePoint(hour, minute, second, millis);
            return ret;
  
        }

        /// <summary>
        /// Date and clock fields go to the native code together in a single call, rather than
        /// combining the results of DateToTimePoint and TimeToTimePoint here.
        /// </summary>
        public static ulong DateTimeToTimePoint(int year, int month, int day, int hour, int minute, int sec, int millis)
        {
            ulong ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_DateTimeToTimePoint(year, month, day, hour, minute, sec, millis);
            return ret;
  
        }

        /// <summary>
        /// Each Get extractor passes the same ulong to its own native function. Splitting one value
        /// into all its parts means one native call per field.
        /// </summary>
        public static int GetYear(ulong time)
        {
            int ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_GetYear(time);
            return ret;
  
        }

        public static int GetMonth(ulong time)
        {
            int ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_GetMonth(time);
            return ret;
  
        }

        public static int GetDay(ulong time)
        {
            int ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_GetDay(time);
            return ret;
  
        }

        public static int GetHour(ulong time)
        {
            int ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_GetHour(time);
            return ret;
  
        }

        public static int GetMinute(ulong time)
        {
            int ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_GetMinute(time);
            return ret;
  
        }

        public static int GetSecond(ulong time)
        {
            int ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_GetSecond(time);
            return ret;
  
        }

        public static int GetMillisecond(ulong time)
        {
            int ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_GetMillisecond(time);
            return ret;
  
        }

        public static string TimePointToISO8601(ulong arg0, int formatISO8601_DATETIME_MILLIS)
        {
            unsafe {
            // The int argument reaches native code unchanged, and its meaning is set there. The
            // resulting text is copied into a managed string, and a zero pointer gives null.
            sbyte* temp_ret = vtkTimePointUtilityCSharp.vtkTimePointUtility_TimePointToISO8601(arg0, formatISO8601_DATETIME_MILLIS);
            IntPtr mret= new IntPtr( temp_ret);
            string ret = Marshal.PtrToStringAnsi(mret);
            return ret;
            }
  
        }

        public vtkTimePointUtility() : base(false)
        {
            // If the native allocation or SetNativePointer throws, success stays false and the
            // base is disposed before the exception propagates.
            bool success = false;
            try {
            unsafe {
            IntPtr ret = new IntPtr(vtkTimePointUtilityCSharp.vtkTimePointUtility_new());
            this.SetNativePointer(ret);
            }
  
            success = true;
            } finally {
                if (!success) { base.Dispose(true);; }
            }
        }

        /// <summary>
        /// This hands donothing to the base and creates no native object.
        /// </summary>
        public vtkTimePointUtility(bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Adopts a given native pointer. NewInstance and SafeDownCast use this constructor.
        /// </summary>
        public vtkTimePointUtility(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void onCreate()

        {
        }

//----------------------------------------
// Virtual Dispose method
//----------------------------------------

//----------------------------------------
// virtual Dispose method
//----------------------------------------

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            try {
            } finally {
                // Disposal goes straight to vtkObject, because this class has nothing of its own
                // to release first.
                base.Dispose(disposing);
            }
        }

    }
}
