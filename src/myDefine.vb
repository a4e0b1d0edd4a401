' FormMain.vbとFormMain.2.vbがImportsする名前空間。今は中身がない。
Namespace myDefine
End Namespace
Namespace CommonConst
End Namespace
Namespace TongariWave
End Namespace
