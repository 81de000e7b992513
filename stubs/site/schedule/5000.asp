5,000 miles: change the engine oil and filter; rotate the tires; inspect the brakes.
