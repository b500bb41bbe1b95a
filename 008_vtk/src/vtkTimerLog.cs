/*
 * Wraps a native timer log that has two separate sides. The static side drives an event log: a
 * logging flag read and written through the pointer from vtkTimerLog_Logging_get, a MaxEntries
 * setting, Mark calls that record event strings, getters that take an index for counts, indents,
 * wall times and strings, and calls to reset, allocate, clean up or dump the log to a file. The
 * instance side, StartTimer, StopTimer and GetElapsedTime, acts on the wrapped native object; each
 * call upcasts m_instance and throws ApplicationException on null. String arguments are copied to
 * unmanaged ANSI memory for the duration of each call and freed afterwards.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkTimerLog : vtkObject {

        public string GetClassName()
        {
            unsafe {
            // A null upcast result stops the call with ApplicationException before any native code
            // runs.
            global::vtkTimerLog* native_o = vtkTimerLogCSharp.SwigVtkTimerLogUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            sbyte* temp_ret = vtkTimerLogCSharp.vtkTimerLog_GetClassName(native_o);
            IntPtr mret= new IntPtr( temp_ret);
            // The class name is copied into a managed string, and a zero pointer would give null.
            string ret = Marshal.PtrToStringAnsi(mret);
            return ret;
            }
  
        }

        public vtkTimerLog NewInstance()
        {
            unsafe {
            global::vtkTimerLog* native_o = vtkTimerLogCSharp.SwigVtkTimerLogUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            global::vtkTimerLog* temp_ret = vtkTimerLogCSharp.vtkTimerLog_NewInstance(native_o);
            IntPtr mret= new IntPtr( temp_ret);
            // The new native pointer is adopted with bConst false through the IntPtr constructor.
            vtkTimerLog ret = new vtkTimerLog(mret, false);
            return ret;
            }
  
        }

        public static vtkTimerLog SafeDownCast(vtkObject o)
        {
            unsafe {
            // This reads the pointer from o, so o must not be null.
            global::vtkObject* native_o = vtkObjectCSharp.SwigVtkObjectUpcast((global::vtkObjectBase *)o.GetNativePointer());
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            global::vtkTimerLog* native = vtkObjectCSharp.vtkTimerLog_SafeDownCast(native_o);
            IntPtr mret = new IntPtr(native);
            vtkTimerLog ret = new vtkTimerLog(mret, false);
            return ret;
            }
  
        }

        /// <summary>
        /// v is written through the pointer that the native getter returns. GetLogging, LoggingOn
        /// and LoggingOff use the same getter, so they see this write.
        /// </summary>
        public static void SetLogging(int v)
        {
            unsafe {
            *vtkTimerLogCSharp.vtkTimerLog_Logging_get() = v;
            }
  
        }

        public static int GetLogging()
        {
            unsafe {
            // The flag is read through the native pointer on every call, and no copy is kept on
            // the managed side.
            int ret = *vtkTimerLogCSharp.vtkTimerLog_Logging_get();
            return ret;
            }
  
        }

        /// <summary>
        /// Has the same effect as SetLogging(1), just as LoggingOff matches SetLogging(0).
        /// </summary>
        public static void LoggingOn()
        {
            unsafe {
            *vtkTimerLogCSharp.vtkTimerLog_Logging_get() = 1;
            }
  
        }

        public static void LoggingOff()
        {
            unsafe {
            *vtkTimerLogCSharp.vtkTimerLog_Logging_get() = 0;
            }
  
        }

        /// <summary>
        /// The value is forwarded unchanged, so any limit or range handling happens in native code.
        /// </summary>
        public static void SetMaxEntries(int a)
        {
            vtkTimerLogCSharp.vtkTimerLog_SetMaxEntries(a);
  
        }

        public static int GetMaxEntries()
        {
            int ret = vtkTimerLogCSharp.vtkTimerLog_GetMaxEntries();
            return ret;
  
        }

        public static void DumpLog(string filename)
        {
            unsafe {
            // StringToHGlobalAnsi copies filename into unmanaged memory as a null-terminated ANSI
            // string. A null filename gives a zero pointer.
            IntPtr stringPointer_filename = Marshal.StringToHGlobalAnsi(filename);
            sbyte* arg0_filename = (sbyte*)stringPointer_filename.ToPointer();
            ;
            // The native call receives only the raw pointer, so the buffer must stay allocated
            // until the call returns.
            vtkTimerLogCSharp.vtkTimerLog_DumpLog(arg0_filename);
            ;
            IntPtr temp_filename = new IntPtr(arg0_filename);
            // temp_filename holds the same address as stringPointer_filename, so this frees the
            // buffer allocated above once the native call is done with it.
            Marshal.FreeHGlobal(temp_filename);
            }
  
        }

        public static void MarkStartEvent(string EventString)
        {
            unsafe {
            // Uses the same marshaling as DumpLog: the event text is copied to ANSI memory,
            // passed, and then freed after the native call returns.
            IntPtr stringPointer_EventString = Marshal.StringToHGlobalAnsi(EventString);
            sbyte* arg0_EventString = (sbyte*)stringPointer_EventString.ToPointer();
            ;
            vtkTimerLogCSharp.vtkTimerLog_MarkStartEvent(arg0_EventString);
            ;
            IntPtr temp_EventString = new IntPtr(arg0_EventString);
            Marshal.FreeHGlobal(temp_EventString);
            }
  
        }

        public static void MarkEndEvent(string EventString)
        {
            unsafe {
            // The end marker follows the same copy, pass and free sequence as MarkStartEvent.
            IntPtr stringPointer_EventString = Marshal.StringToHGlobalAnsi(EventString);
            sbyte* arg0_EventString = (sbyte*)stringPointer_EventString.ToPointer();
            ;
            vtkTimerLogCSharp.vtkTimerLog_MarkEndEvent(arg0_EventString);
            ;
            IntPtr temp_EventString = new IntPtr(arg0_EventString);
            Marshal.FreeHGlobal(temp_EventString);
            }
  
        }

        public static int GetNumberOfEvents()
        {
            int ret = vtkTimerLogCSharp.vtkTimerLog_GetNumberOfEvents();
            return ret;
  
        }

        /// <summary>
        /// i is passed unchanged with no bounds check on the managed side. GetNumberOfEvents
        /// supplies the count to iterate against, and the same holds for the wall time and string
        /// getters.
        /// </summary>
        public static int GetEventIndent(int i)
        {
            int ret = vtkTimerLogCSharp.vtkTimerLog_GetEventIndent(i);
            return ret;
  
        }

        public static double GetEventWallTime(int i)
        {
            double ret = vtkTimerLogCSharp.vtkTimerLog_GetEventWallTime(i);
            return ret;
  
        }

        public static string GetEventString(int i)
        {
            unsafe {
            // The event text is copied into a managed string, and a zero pointer gives null.
            sbyte* temp_ret = vtkTimerLogCSharp.vtkTimerLog_GetEventString(i);
            IntPtr mret= new IntPtr( temp_ret);
            string ret = Marshal.PtrToStringAnsi(mret);
            return ret;
            }
  
        }

        public static void MarkEvent(string EventString)
        {
            unsafe {
            IntPtr stringPointer_EventString = Marshal.StringToHGlobalAnsi(EventString);
            sbyte* arg0_EventString = (sbyte*)stringPointer_EventString.ToPointer();
            ;
            vtkTimerLogCSharp.vtkTimerLog_MarkEvent(arg0_EventString);
            ;
            IntPtr temp_EventString = new IntPtr(arg0_EventString);
            Marshal.FreeHGlobal(temp_EventString);
            }
  
        }

        public static void ResetLog()
        {
            // ResetLog, AllocateLog and CleanupLog forward with no arguments, so the state of the
            // log afterwards is decided entirely by the native code.
            vtkTimerLogCSharp.vtkTimerLog_ResetLog();
  
        }

        public static void AllocateLog()
        {
            vtkTimerLogCSharp.vtkTimerLog_AllocateLog();
  
        }

        public static void CleanupLog()
        {
            vtkTimerLogCSharp.vtkTimerLog_CleanupLog();
  
        }

        /// <summary>
        /// This clock and GetCPUTime are static and need no vtkTimerLog instance or native object.
        /// </summary>
        public static double GetUniversalTime()
        {
            double ret = vtkTimerLogCSharp.vtkTimerLog_GetUniversalTime();
            return ret;
  
        }

        public static double GetCPUTime()
        {
            double ret = vtkTimerLogCSharp.vtkTimerLog_GetCPUTime();
            return ret;
  
        }

        public void StartTimer()
        {
            unsafe {
            global::vtkTimerLog* native_o = vtkTimerLogCSharp.SwigVtkTimerLogUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Unlike the static log methods, this acts on this instance's own native object,
            // reached through m_instance.
            vtkTimerLogCSharp.vtkTimerLog_StartTimer(native_o);
            }
  
        }

        public void StopTimer()
        {
            unsafe {
            global::vtkTimerLog* native_o = vtkTimerLogCSharp.SwigVtkTimerLogUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            vtkTimerLogCSharp.vtkTimerLog_StopTimer(native_o);
            }
  
        }

        public double GetElapsedTime()
        {
            unsafe {
            global::vtkTimerLog* native_o = vtkTimerLogCSharp.SwigVtkTimerLogUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // The elapsed value is returned exactly as the native object reports it, and no start
            // or stop order is checked here.
            double ret = vtkTimerLogCSharp.vtkTimerLog_GetElapsedTime(native_o);
            return ret;
            }
  
        }

        /// <summary>
        /// The Obsolete attribute makes callers compile with a warning. The value still comes
        /// straight from the native function.
        /// </summary>
        [System.Obsolete("This method declared deprecated")]
        public static double GetCurrentTime()
        {
            double ret = vtkTimerLogCSharp.vtkTimerLog_GetCurrentTime();
            return ret;
  
        }

        public vtkTimerLog() : base(false)
        {
            // If creating or storing the native pointer throws, success stays false and the
            // finally block disposes the base.
            bool success = false;
            try {
            unsafe {
            IntPtr ret = new IntPtr(vtkTimerLogCSharp.vtkTimerLog_new());
            this.SetNativePointer(ret);
            }
  
            success = true;
            } finally {
                if (!success) { base.Dispose(true);; }
            }
        }

        /// <summary>
        /// This passes donothing to the base without allocating a native object.
        /// </summary>
        public vtkTimerLog(bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer. NewInstance and SafeDownCast build their wrappers
        /// through this constructor.
        /// </summary>
        public vtkTimerLog(IntPtr native, bool bConst) : base(native, bConst)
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
                // Disposal is handed to vtkObject, because this class keeps no resources of its
                // own.
                base.Dispose(disposing);
            }
        }

    }
}
