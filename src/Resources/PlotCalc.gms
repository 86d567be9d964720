Placeholder for the PlotCalc macro file; the real PlotCalc.gms is not in this repository.
