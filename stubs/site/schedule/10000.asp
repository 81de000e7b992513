10,000 miles: change the engine oil and filter; rotate the tires; replace the air filter; inspect the brakes.
